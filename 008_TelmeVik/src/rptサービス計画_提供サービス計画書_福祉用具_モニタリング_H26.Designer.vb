Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_モニタリング_H26
    Inherits FcReports.レポート_base

    'メモ: プロシージャの修正には、コード エディタを使用します。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptサービス計画_提供サービス計画書_福祉用具_モニタリング_H26))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.TextBox12 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox212 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox211 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox210 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox209 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox208 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox90 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt管理番号タイトル = New DataDynamics.ActiveReports.TextBox()
        Me.Txt管理番号 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox207 = New DataDynamics.ActiveReports.TextBox()
        Me.LblTel = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox219 = New DataDynamics.ActiveReports.TextBox()
        Me.Lbl住所 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox217 = New DataDynamics.ActiveReports.TextBox()
        Me.Lbl福祉用具専門相談員 = New DataDynamics.ActiveReports.TextBox()
        Me.Lbl法人名称 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox215 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox214 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox62 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox213 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox66 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox65 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox3 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox206 = New DataDynamics.ActiveReports.TextBox()
        Me.txt利用目標4 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox204 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox203 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox202 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox201 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox200 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox199 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox198 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox197 = New DataDynamics.ActiveReports.TextBox()
        Me.txt利用目標3 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox195 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox194 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox193 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox191 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox189 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox192 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox190 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox141 = New DataDynamics.ActiveReports.TextBox()
        Me.txt利用目標2 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox132 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox139 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox138 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox137 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox136 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox135 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox134 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox133 = New DataDynamics.ActiveReports.TextBox()
        Me.txt利用目標1 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox131 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox130 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox129 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox128 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox4 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox2 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox64 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox1 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox178 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox188 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox187 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox185 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox186 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox184 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox183 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox177 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox182 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox181 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox180 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox176 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox179 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox175 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt機種_型式8 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt品目8 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox89 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox164 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox174 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox173 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox171 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox172 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox170 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox169 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox163 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox168 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox167 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox166 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox162 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox165 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox161 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt機種_型式7 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt品目7 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox61 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox150 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox160 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox159 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox157 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox158 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox156 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox155 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox149 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox154 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox153 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox152 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox148 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox151 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox146 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt機種_型式6 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt品目6 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox53 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox115 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox145 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox142 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox126 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox127 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox125 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox124 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox114 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox123 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox122 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox121 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox113 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox120 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox112 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt機種_型式5 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt品目5 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox45 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox97 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox111 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox108 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox106 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox107 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox105 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox104 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox96 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox103 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox100 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox99 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox95 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox98 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox88 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt機種_型式4 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt品目4 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox37 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox51 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox87 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox86 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox84 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox85 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox60 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox59 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox50 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox58 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox57 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox56 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox49 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox52 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox48 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt品目3 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt機種_型式3 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox29 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox28 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox44 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox43 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox41 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox42 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox40 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox36 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox27 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox35 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox34 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox33 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox26 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox32 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox25 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt機種_型式2 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt品目2 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox21 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox20 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox118 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox117 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox110 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox116 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox109 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox18 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox19 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox7 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox102 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox101 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox17 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox94 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox16 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt機種_型式1 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt品目1 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox13 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox119 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox8 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox6 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox11 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox10 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox9 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox5 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox93 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox92 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox83 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox91 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox82 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox81 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox80 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox78 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox75 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox77 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox71 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox70 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox55 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox54 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox46 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox47 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox39 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox38 = New DataDynamics.ActiveReports.TextBox()
        Me.txt身体状況ADLの変化 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox31 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox23 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox30 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox22 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox15 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox14 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox24 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt認定期間 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox79 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt介護度 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox74 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt担当ケアマネジャー = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox76 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt支援事業所 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox73 = New DataDynamics.ActiveReports.TextBox()
        Me.Txt利用者氏名 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox72 = New DataDynamics.ActiveReports.TextBox()
        Me.Txtフリガナ = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox69 = New DataDynamics.ActiveReports.TextBox()
        Me.lbl様 = New DataDynamics.ActiveReports.Label()
        Me.TextBox63 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox68 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox143 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox144 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox147 = New DataDynamics.ActiveReports.TextBox()
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader()
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter()
        Me.TextBox224 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox222 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox223 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox221 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox225 = New DataDynamics.ActiveReports.TextBox()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox212, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox211, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox210, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox209, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox208, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt管理番号タイトル, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt管理番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox207, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LblTel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox219, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl住所, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox217, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl福祉用具専門相談員, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl法人名称, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox215, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox214, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox213, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox206, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt利用目標4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox204, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox203, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox202, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox201, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox200, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox199, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox198, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox197, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt利用目標3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox195, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox194, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox193, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox191, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox189, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox192, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox190, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox141, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt利用目標2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox132, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox139, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox138, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox137, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox136, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox135, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox134, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox133, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt利用目標1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox131, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox130, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox129, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox128, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox178, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox188, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox187, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox185, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox186, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox184, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox183, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox177, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox182, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox181, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox180, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox176, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox179, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox175, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt機種_型式8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt品目8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox89, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox164, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox174, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox173, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox171, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox172, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox170, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox169, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox163, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox168, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox167, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox166, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox162, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox165, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox161, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt機種_型式7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt品目7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox150, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox160, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox159, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox157, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox158, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox156, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox155, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox149, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox154, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox153, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox152, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox148, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox151, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox146, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt機種_型式6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt品目6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox115, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox145, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox142, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox126, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox127, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox125, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox124, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox114, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox123, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox122, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox121, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox113, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox120, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox112, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt機種_型式5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt品目5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox97, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox108, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox106, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox107, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox105, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox96, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox103, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox99, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox95, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox98, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt機種_型式4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt品目4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox86, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt品目3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt機種_型式3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt機種_型式2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt品目2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox118, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox117, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox110, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox116, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox109, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox94, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt機種_型式1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt品目1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox119, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox93, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox92, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox91, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt身体状況ADLの変化, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt認定期間, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt担当ケアマネジャー, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt支援事業所, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用者氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtフリガナ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl様, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox143, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox144, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox147, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox224, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox222, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox223, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox221, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox225, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox12, Me.TextBox212, Me.TextBox211, Me.TextBox210, Me.TextBox209, Me.TextBox208, Me.TextBox90, Me.Txt管理番号タイトル, Me.Txt管理番号, Me.TextBox207, Me.LblTel, Me.TextBox219, Me.Lbl住所, Me.TextBox217, Me.Lbl福祉用具専門相談員, Me.Lbl法人名称, Me.TextBox215, Me.TextBox214, Me.TextBox62, Me.TextBox213, Me.TextBox66, Me.TextBox65, Me.TextBox3, Me.TextBox206, Me.txt利用目標4, Me.TextBox204, Me.TextBox203, Me.TextBox202, Me.TextBox201, Me.TextBox200, Me.TextBox199, Me.TextBox198, Me.TextBox197, Me.txt利用目標3, Me.TextBox195, Me.TextBox194, Me.TextBox193, Me.TextBox191, Me.TextBox189, Me.TextBox192, Me.TextBox190, Me.TextBox141, Me.txt利用目標2, Me.TextBox132, Me.TextBox139, Me.TextBox138, Me.TextBox137, Me.TextBox136, Me.TextBox135, Me.TextBox134, Me.TextBox133, Me.txt利用目標1, Me.TextBox131, Me.TextBox130, Me.TextBox129, Me.TextBox128, Me.TextBox4, Me.TextBox2, Me.TextBox64, Me.TextBox1, Me.TextBox178, Me.TextBox188, Me.TextBox187, Me.TextBox185, Me.TextBox186, Me.TextBox184, Me.TextBox183, Me.TextBox177, Me.TextBox182, Me.TextBox181, Me.TextBox180, Me.TextBox176, Me.TextBox179, Me.TextBox175, Me.Txt機種_型式8, Me.Txt品目8, Me.TextBox89, Me.TextBox164, Me.TextBox174, Me.TextBox173, Me.TextBox171, Me.TextBox172, Me.TextBox170, Me.TextBox169, Me.TextBox163, Me.TextBox168, Me.TextBox167, Me.TextBox166, Me.TextBox162, Me.TextBox165, Me.TextBox161, Me.Txt機種_型式7, Me.Txt品目7, Me.TextBox61, Me.TextBox150, Me.TextBox160, Me.TextBox159, Me.TextBox157, Me.TextBox158, Me.TextBox156, Me.TextBox155, Me.TextBox149, Me.TextBox154, Me.TextBox153, Me.TextBox152, Me.TextBox148, Me.TextBox151, Me.TextBox146, Me.Txt機種_型式6, Me.Txt品目6, Me.TextBox53, Me.TextBox115, Me.TextBox145, Me.TextBox142, Me.TextBox126, Me.TextBox127, Me.TextBox125, Me.TextBox124, Me.TextBox114, Me.TextBox123, Me.TextBox122, Me.TextBox121, Me.TextBox113, Me.TextBox120, Me.TextBox112, Me.Txt機種_型式5, Me.Txt品目5, Me.TextBox45, Me.TextBox97, Me.TextBox111, Me.TextBox108, Me.TextBox106, Me.TextBox107, Me.TextBox105, Me.TextBox104, Me.TextBox96, Me.TextBox103, Me.TextBox100, Me.TextBox99, Me.TextBox95, Me.TextBox98, Me.TextBox88, Me.Txt機種_型式4, Me.Txt品目4, Me.TextBox37, Me.TextBox51, Me.TextBox87, Me.TextBox86, Me.TextBox84, Me.TextBox85, Me.TextBox60, Me.TextBox59, Me.TextBox50, Me.TextBox58, Me.TextBox57, Me.TextBox56, Me.TextBox49, Me.TextBox52, Me.TextBox48, Me.Txt品目3, Me.Txt機種_型式3, Me.TextBox29, Me.TextBox28, Me.TextBox44, Me.TextBox43, Me.TextBox41, Me.TextBox42, Me.TextBox40, Me.TextBox36, Me.TextBox27, Me.TextBox35, Me.TextBox34, Me.TextBox33, Me.TextBox26, Me.TextBox32, Me.TextBox25, Me.Txt機種_型式2, Me.Txt品目2, Me.TextBox21, Me.TextBox20, Me.TextBox118, Me.TextBox117, Me.TextBox110, Me.TextBox116, Me.TextBox109, Me.TextBox18, Me.TextBox19, Me.TextBox7, Me.TextBox102, Me.TextBox101, Me.TextBox17, Me.TextBox94, Me.TextBox16, Me.Txt機種_型式1, Me.Txt品目1, Me.TextBox13, Me.TextBox119, Me.TextBox8, Me.TextBox6, Me.TextBox11, Me.TextBox10, Me.TextBox9, Me.TextBox5, Me.TextBox93, Me.TextBox92, Me.TextBox83, Me.TextBox91, Me.TextBox82, Me.TextBox81, Me.TextBox80, Me.TextBox78, Me.TextBox75, Me.TextBox77, Me.TextBox71, Me.TextBox70, Me.TextBox55, Me.TextBox54, Me.TextBox46, Me.TextBox47, Me.TextBox39, Me.TextBox38, Me.txt身体状況ADLの変化, Me.TextBox31, Me.TextBox23, Me.TextBox30, Me.TextBox22, Me.TextBox15, Me.TextBox14, Me.TextBox24, Me.Txt認定期間, Me.TextBox79, Me.Txt介護度, Me.TextBox74, Me.Txt担当ケアマネジャー, Me.TextBox76, Me.Txt支援事業所, Me.TextBox73, Me.Txt利用者氏名, Me.TextBox72, Me.Txtフリガナ, Me.TextBox69, Me.lbl様})
        Me.Detail.Height = 9.28519!
        Me.Detail.Name = "Detail"
        Me.Detail.NewPage = DataDynamics.ActiveReports.NewPage.Before
        '
        'TextBox12
        '
        Me.TextBox12.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox12.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox12.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox12.Height = 0.3149606!
        Me.TextBox12.Left = 4.066929!
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Style = "background-color: LightGrey; font-weight: normal; text-align: center; vertical-ali" & _
            "gn: middle"
        Me.TextBox12.Text = Nothing
        Me.TextBox12.Top = 4.872441!
        Me.TextBox12.Width = 3.176378!
        '
        'TextBox212
        '
        Me.TextBox212.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox212.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox212.CanGrow = False
        Me.TextBox212.Height = 0.472441!
        Me.TextBox212.Left = 4.358662!
        Me.TextBox212.Name = "TextBox212"
        Me.TextBox212.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox212.Text = Nothing
        Me.TextBox212.Top = 4.339764!
        Me.TextBox212.Width = 2.884646!
        '
        'TextBox211
        '
        Me.TextBox211.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox211.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox211.CanGrow = False
        Me.TextBox211.Height = 0.1574803!
        Me.TextBox211.Left = 3.845669!
        Me.TextBox211.Name = "TextBox211"
        Me.TextBox211.Style = "font-size: 8.4pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox211.Text = "未達成"
        Me.TextBox211.Top = 4.654724!
        Me.TextBox211.Width = 0.5118113!
        '
        'TextBox210
        '
        Me.TextBox210.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox210.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox210.CanGrow = False
        Me.TextBox210.Height = 0.1574803!
        Me.TextBox210.Left = 3.668504!
        Me.TextBox210.Name = "TextBox210"
        Me.TextBox210.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox210.Text = "□"
        Me.TextBox210.Top = 4.654724!
        Me.TextBox210.Width = 0.1771655!
        '
        'TextBox209
        '
        Me.TextBox209.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox209.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox209.CanGrow = False
        Me.TextBox209.Height = 0.1574803!
        Me.TextBox209.Left = 3.845669!
        Me.TextBox209.Name = "TextBox209"
        Me.TextBox209.Style = "font-size: 8.4pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox209.Text = "一部達成"
        Me.TextBox209.Top = 4.497245!
        Me.TextBox209.Width = 0.5118108!
        '
        'TextBox208
        '
        Me.TextBox208.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox208.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox208.CanGrow = False
        Me.TextBox208.Height = 0.1574803!
        Me.TextBox208.Left = 3.668504!
        Me.TextBox208.Name = "TextBox208"
        Me.TextBox208.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox208.Text = "□"
        Me.TextBox208.Top = 4.497245!
        Me.TextBox208.Width = 0.1771655!
        '
        'TextBox90
        '
        Me.TextBox90.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox90.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox90.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox90.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox90.CanGrow = False
        Me.TextBox90.Height = 1.735433!
        Me.TextBox90.Left = 0!
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.Style = "background-color: LightGrey; font-size: 17pt; text-align: center; vertical-align:" & _
            " middle; ddo-char-set: 1"
        Me.TextBox90.Text = "ふくせんモニタリングシート" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（訪問確認書）"
        Me.TextBox90.Top = 0.04133859!
        Me.TextBox90.Width = 3.326772!
        '
        'Txt管理番号タイトル
        '
        Me.Txt管理番号タイトル.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt管理番号タイトル.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt管理番号タイトル.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt管理番号タイトル.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt管理番号タイトル.CanGrow = False
        Me.Txt管理番号タイトル.Height = 0.1271654!
        Me.Txt管理番号タイトル.Left = 5.486615!
        Me.Txt管理番号タイトル.Name = "Txt管理番号タイトル"
        Me.Txt管理番号タイトル.Style = "font-size: 7pt; text-align: center; ddo-char-set: 1"
        Me.Txt管理番号タイトル.Tag = ""
        Me.Txt管理番号タイトル.Text = "管理番号"
        Me.Txt管理番号タイトル.Top = 0.04133859!
        Me.Txt管理番号タイトル.Width = 0.5314961!
        '
        'Txt管理番号
        '
        Me.Txt管理番号.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt管理番号.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt管理番号.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt管理番号.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt管理番号.CanGrow = False
        Me.Txt管理番号.Height = 0.1271654!
        Me.Txt管理番号.Left = 6.018109!
        Me.Txt管理番号.Name = "Txt管理番号"
        Me.Txt管理番号.Style = "font-size: 7pt; text-align: left; ddo-char-set: 1"
        Me.Txt管理番号.Text = Nothing
        Me.Txt管理番号.Top = 0.04133859!
        Me.Txt管理番号.Width = 1.225199!
        '
        'TextBox207
        '
        Me.TextBox207.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox207.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox207.CanGrow = False
        Me.TextBox207.Height = 0.1574803!
        Me.TextBox207.Left = 3.845669!
        Me.TextBox207.Name = "TextBox207"
        Me.TextBox207.Style = "font-size: 8.4pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox207.Text = "達成"
        Me.TextBox207.Top = 4.339764!
        Me.TextBox207.Width = 0.511811!
        '
        'LblTel
        '
        Me.LblTel.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.LblTel.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.LblTel.CanGrow = False
        Me.LblTel.Height = 0.1968504!
        Me.LblTel.Left = 4.395276!
        Me.LblTel.Name = "LblTel"
        Me.LblTel.Style = "font-size: 7pt; text-align: left; vertical-align: middle"
        Me.LblTel.Text = Nothing
        Me.LblTel.Top = 1.579921!
        Me.LblTel.Width = 2.84803!
        '
        'TextBox219
        '
        Me.TextBox219.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox219.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox219.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox219.CanGrow = False
        Me.TextBox219.Height = 0.1968504!
        Me.TextBox219.Left = 3.455512!
        Me.TextBox219.Name = "TextBox219"
        Me.TextBox219.Style = "background-color: LightGrey; font-size: 7pt; text-align: center; vertical-align: " & _
            "middle"
        Me.TextBox219.Text = "TEL"
        Me.TextBox219.Top = 1.579921!
        Me.TextBox219.Width = 0.9397627!
        '
        'Lbl住所
        '
        Me.Lbl住所.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Lbl住所.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Lbl住所.CanGrow = False
        Me.Lbl住所.Height = 0.1968504!
        Me.Lbl住所.Left = 4.395275!
        Me.Lbl住所.Name = "Lbl住所"
        Me.Lbl住所.Style = "font-size: 8pt; text-align: left; vertical-align: middle"
        Me.Lbl住所.Text = "壹貳參肆伍陸漆捌玖〇壹貳參肆伍陸漆捌玖〇壹貳參肆伍"
        Me.Lbl住所.Top = 1.383071!
        Me.Lbl住所.Width = 2.84803!
        '
        'TextBox217
        '
        Me.TextBox217.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox217.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox217.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox217.CanGrow = False
        Me.TextBox217.Height = 0.1968504!
        Me.TextBox217.Left = 3.455511!
        Me.TextBox217.Name = "TextBox217"
        Me.TextBox217.Style = "background-color: LightGrey; font-size: 7pt; text-align: center; vertical-align: " & _
            "middle"
        Me.TextBox217.Text = "事業所住所"
        Me.TextBox217.Top = 1.383071!
        Me.TextBox217.Width = 0.9397627!
        '
        'Lbl福祉用具専門相談員
        '
        Me.Lbl福祉用具専門相談員.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Lbl福祉用具専門相談員.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Lbl福祉用具専門相談員.CanGrow = False
        Me.Lbl福祉用具専門相談員.Height = 0.1968504!
        Me.Lbl福祉用具専門相談員.Left = 4.395276!
        Me.Lbl福祉用具専門相談員.Name = "Lbl福祉用具専門相談員"
        Me.Lbl福祉用具専門相談員.Style = "font-size: 7.5pt; text-align: left; vertical-align: middle"
        Me.Lbl福祉用具専門相談員.Text = "壹貳參肆伍陸漆捌玖〇壹貳 壹貳參肆伍陸漆捌玖〇壹貳"
        Me.Lbl福祉用具専門相談員.Top = 1.186221!
        Me.Lbl福祉用具専門相談員.Width = 2.84803!
        '
        'Lbl法人名称
        '
        Me.Lbl法人名称.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Lbl法人名称.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Lbl法人名称.CanGrow = False
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
End Class
