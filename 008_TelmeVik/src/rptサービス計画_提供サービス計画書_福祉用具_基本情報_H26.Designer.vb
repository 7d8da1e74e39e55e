Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_基本情報_H26
    Inherits FcReports.レポート_base

    'メモ: 以下のプロシージャは ActiveReport デザイナで必要です。
    'ActiveReport デザイナを使用して修正できます。 
    'コード エディタを使用して修正しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.lblADL日付_年月 = New DataDynamics.ActiveReports.Label
        Me.Label80 = New DataDynamics.ActiveReports.Label
        Me.Label78 = New DataDynamics.ActiveReports.Label
        Me.TextBox85 = New DataDynamics.ActiveReports.TextBox
        Me.Shape6 = New DataDynamics.ActiveReports.Shape
        Me.Lbl寝返り1 = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Lbl寝返り2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Lbl寝返り4 = New DataDynamics.ActiveReports.Label
        Me.Lblご本人の気持ち_確認状態1 = New DataDynamics.ActiveReports.Label
        Me.Label65 = New DataDynamics.ActiveReports.Label
        Me.Lblご本人の気持ち_確認状態2 = New DataDynamics.ActiveReports.Label
        Me.Label67 = New DataDynamics.ActiveReports.Label
        Me.Lbl住環境_戸建 = New DataDynamics.ActiveReports.Label
        Me.Label71 = New DataDynamics.ActiveReports.Label
        Me.Label72 = New DataDynamics.ActiveReports.Label
        Me.Lbl住環境_集合住宅 = New DataDynamics.ActiveReports.Label
        Me.Label74 = New DataDynamics.ActiveReports.Label
        Me.Label75 = New DataDynamics.ActiveReports.Label
        Me.TextBox90 = New DataDynamics.ActiveReports.TextBox
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Lbl住環境_エレベーター_あり = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Lbl住環境_エレベーター_なし = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.TextBox147 = New DataDynamics.ActiveReports.TextBox
        Me.Label43 = New DataDynamics.ActiveReports.Label
        Me.Lbl寝返り3 = New DataDynamics.ActiveReports.Label
        Me.Lbl起き上がり1 = New DataDynamics.ActiveReports.Label
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.Lbl起き上がり2 = New DataDynamics.ActiveReports.Label
        Me.Lbl起き上がり3 = New DataDynamics.ActiveReports.Label
        Me.Label51 = New DataDynamics.ActiveReports.Label
        Me.Lbl起き上がり4 = New DataDynamics.ActiveReports.Label
        Me.Label56 = New DataDynamics.ActiveReports.Label
        Me.Lbl立ち上がり1 = New DataDynamics.ActiveReports.Label
        Me.Label15 = New DataDynamics.ActiveReports.Label
        Me.Label17 = New DataDynamics.ActiveReports.Label
        Me.Lbl立ち上がり2 = New DataDynamics.ActiveReports.Label
        Me.Lbl立ち上がり3 = New DataDynamics.ActiveReports.Label
        Me.Label62 = New DataDynamics.ActiveReports.Label
        Me.Lbl立ち上がり4 = New DataDynamics.ActiveReports.Label
        Me.Label66 = New DataDynamics.ActiveReports.Label
        Me.Lbl移乗1 = New DataDynamics.ActiveReports.Label
        Me.Label21 = New DataDynamics.ActiveReports.Label
        Me.Lbl移乗2 = New DataDynamics.ActiveReports.Label
        Me.Label68 = New DataDynamics.ActiveReports.Label
        Me.Lbl移乗3 = New DataDynamics.ActiveReports.Label
        Me.Label70 = New DataDynamics.ActiveReports.Label
        Me.Label73 = New DataDynamics.ActiveReports.Label
        Me.Lbl移乗4 = New DataDynamics.ActiveReports.Label
        Me.Lbl座位1 = New DataDynamics.ActiveReports.Label
        Me.Label27 = New DataDynamics.ActiveReports.Label
        Me.Label29 = New DataDynamics.ActiveReports.Label
        Me.Lbl座位2 = New DataDynamics.ActiveReports.Label
        Me.Lbl座位3 = New DataDynamics.ActiveReports.Label
        Me.Label82 = New DataDynamics.ActiveReports.Label
        Me.Lbl座位4 = New DataDynamics.ActiveReports.Label
        Me.Label84 = New DataDynamics.ActiveReports.Label
        Me.Lbl屋内歩行1 = New DataDynamics.ActiveReports.Label
        Me.Label14 = New DataDynamics.ActiveReports.Label
        Me.Lbl屋内歩行2 = New DataDynamics.ActiveReports.Label
        Me.Label18 = New DataDynamics.ActiveReports.Label
        Me.Lbl屋内歩行3 = New DataDynamics.ActiveReports.Label
        Me.Label22 = New DataDynamics.ActiveReports.Label
        Me.Lbl屋内歩行4 = New DataDynamics.ActiveReports.Label
        Me.Lbl屋外歩行1 = New DataDynamics.ActiveReports.Label
        Me.Label30 = New DataDynamics.ActiveReports.Label
        Me.Label32 = New DataDynamics.ActiveReports.Label
        Me.Lbl屋外歩行2 = New DataDynamics.ActiveReports.Label
        Me.Lbl屋外歩行3 = New DataDynamics.ActiveReports.Label
        Me.Label35 = New DataDynamics.ActiveReports.Label
        Me.Lbl屋外歩行4 = New DataDynamics.ActiveReports.Label
        Me.Label37 = New DataDynamics.ActiveReports.Label
        Me.Label38 = New DataDynamics.ActiveReports.Label
        Me.Label39 = New DataDynamics.ActiveReports.Label
        Me.Lbl移動4 = New DataDynamics.ActiveReports.Label
        Me.Lbl移動2 = New DataDynamics.ActiveReports.Label
        Me.Label42 = New DataDynamics.ActiveReports.Label
        Me.Lbl移動1 = New DataDynamics.ActiveReports.Label
        Me.Lbl移動3 = New DataDynamics.ActiveReports.Label
        Me.Label47 = New DataDynamics.ActiveReports.Label
        Me.Label49 = New DataDynamics.ActiveReports.Label
        Me.Label52 = New DataDynamics.ActiveReports.Label
        Me.Lbl排泄4 = New DataDynamics.ActiveReports.Label
        Me.Lbl排泄2 = New DataDynamics.ActiveReports.Label
        Me.Label57 = New DataDynamics.ActiveReports.Label
        Me.Lbl排泄1 = New DataDynamics.ActiveReports.Label
        Me.Lbl排泄3 = New DataDynamics.ActiveReports.Label
        Me.Label63 = New DataDynamics.ActiveReports.Label
        Me.Lbl入浴1 = New DataDynamics.ActiveReports.Label
        Me.Label94 = New DataDynamics.ActiveReports.Label
        Me.Lbl入浴2 = New DataDynamics.ActiveReports.Label
        Me.Label96 = New DataDynamics.ActiveReports.Label
        Me.Lbl入浴3 = New DataDynamics.ActiveReports.Label
        Me.Label98 = New DataDynamics.ActiveReports.Label
        Me.Lbl入浴4 = New DataDynamics.ActiveReports.Label
        Me.Label100 = New DataDynamics.ActiveReports.Label
        Me.Label101 = New DataDynamics.ActiveReports.Label
        Me.Lbl食事1 = New DataDynamics.ActiveReports.Label
        Me.Lbl食事2 = New DataDynamics.ActiveReports.Label
        Me.Label104 = New DataDynamics.ActiveReports.Label
        Me.Lbl食事3 = New DataDynamics.ActiveReports.Label
        Me.Label106 = New DataDynamics.ActiveReports.Label
        Me.Lbl食事4 = New DataDynamics.ActiveReports.Label
        Me.Label108 = New DataDynamics.ActiveReports.Label
        Me.Label109 = New DataDynamics.ActiveReports.Label
        Me.Lbl更衣1 = New DataDynamics.ActiveReports.Label
        Me.Lbl更衣2 = New DataDynamics.ActiveReports.Label
        Me.Label112 = New DataDynamics.ActiveReports.Label
        Me.Lbl更衣3 = New DataDynamics.ActiveReports.Label
        Me.Label114 = New DataDynamics.ActiveReports.Label
        Me.Lbl更衣4 = New DataDynamics.ActiveReports.Label
        Me.Label116 = New DataDynamics.ActiveReports.Label
        Me.Label117 = New DataDynamics.ActiveReports.Label
        Me.Lbl意思の伝達1 = New DataDynamics.ActiveReports.Label
        Me.Lbl意思の伝達2 = New DataDynamics.ActiveReports.Label
        Me.Label120 = New DataDynamics.ActiveReports.Label
        Me.Lbl意思の伝達3 = New DataDynamics.ActiveReports.Label
        Me.Label122 = New DataDynamics.ActiveReports.Label
        Me.Lbl意思の伝達4 = New DataDynamics.ActiveReports.Label
        Me.Label124 = New DataDynamics.ActiveReports.Label
        Me.Txt担当ケアマネジャー = New DataDynamics.ActiveReports.TextBox
        Me.TextBox24 = New DataDynamics.ActiveReports.TextBox
        Me.Txt支援事業所 = New DataDynamics.ActiveReports.TextBox
        Me.TxtTel = New DataDynamics.ActiveReports.TextBox
        Me.TextBox17 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox22 = New DataDynamics.ActiveReports.TextBox
        Me.Txt住所 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox3 = New DataDynamics.ActiveReports.TextBox
        Me.Txt認定期間 = New DataDynamics.ActiveReports.TextBox
        Me.Txt介護度 = New DataDynamics.ActiveReports.TextBox
        Me.Txt年齢 = New DataDynamics.ActiveReports.TextBox
        Me.Txt生年月日 = New DataDynamics.ActiveReports.TextBox
        Me.Txt氏名 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox2 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox14 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox12 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox10 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox8 = New DataDynamics.ActiveReports.TextBox
        Me.Txt性別 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox6 = New DataDynamics.ActiveReports.TextBox
        Me.Txtフリガナ = New DataDynamics.ActiveReports.TextBox
        Me.TextBox1 = New DataDynamics.ActiveReports.TextBox
        Me.Txtケアマネジャーとの相談日 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox35 = New DataDynamics.ActiveReports.TextBox
        Me.Txtケアマネジャーとの相談記録 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox33 = New DataDynamics.ActiveReports.TextBox
        Me.Txtご相談内容 = New DataDynamics.ActiveReports.TextBox
        Me.Txt相談日 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox31 = New DataDynamics.ActiveReports.TextBox
        Me.Txtご本人との関係 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox28 = New DataDynamics.ActiveReports.TextBox
        Me.Txt相談者 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox19 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox26 = New DataDynamics.ActiveReports.TextBox
        Me.Txt視覚聴覚 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox56 = New DataDynamics.ActiveReports.TextBox
        Me.Shape16 = New DataDynamics.ActiveReports.Shape
        Me.TextBox55 = New DataDynamics.ActiveReports.TextBox
        Me.Shape12 = New DataDynamics.ActiveReports.Shape
        Me.TextBox54 = New DataDynamics.ActiveReports.TextBox
        Me.Shape15 = New DataDynamics.ActiveReports.Shape
        Me.TextBox5 = New DataDynamics.ActiveReports.TextBox
        Me.Shape14 = New DataDynamics.ActiveReports.Shape
        Me.TextBox4 = New DataDynamics.ActiveReports.TextBox
        Me.Shape9 = New DataDynamics.ActiveReports.Shape
        Me.TextBox53 = New DataDynamics.ActiveReports.TextBox
        Me.Shape8 = New DataDynamics.ActiveReports.Shape
        Me.TextBox52 = New DataDynamics.ActiveReports.TextBox
        Me.Shape7 = New DataDynamics.ActiveReports.Shape
        Me.TextBox51 = New DataDynamics.ActiveReports.TextBox
        Me.Label26 = New DataDynamics.ActiveReports.Label
        Me.TextBox50 = New DataDynamics.ActiveReports.TextBox
        Me.Shape5 = New DataDynamics.ActiveReports.Shape
        Me.TextBox49 = New DataDynamics.ActiveReports.TextBox
        Me.Shape4 = New DataDynamics.ActiveReports.Shape
        Me.TextBox48 = New DataDynamics.ActiveReports.TextBox
        Me.Shape3 = New DataDynamics.ActiveReports.Shape
        Me.TextBox47 = New DataDynamics.ActiveReports.TextBox
        Me.Shape2 = New DataDynamics.ActiveReports.Shape
        Me.TextBox46 = New DataDynamics.ActiveReports.TextBox
        Me.Shape1 = New DataDynamics.ActiveReports.Shape
        Me.TextBox45 = New DataDynamics.ActiveReports.TextBox
        Me.Txt体重 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox40 = New DataDynamics.ActiveReports.TextBox
        Me.Txt身長 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox38 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox37 = New DataDynamics.ActiveReports.TextBox
        Me.txt身体状況ADL_特記事項 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox16 = New DataDynamics.ActiveReports.TextBox
        Me.Txt認知度の日常生活自立度 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox75 = New DataDynamics.ActiveReports.TextBox
        Me.Txt障害日常生活自立度 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox72 = New DataDynamics.ActiveReports.TextBox
        Me.txt麻痺筋力低下 = New DataDynamics.ActiveReports.TextBox
        Me.txt疾病 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox13 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox9 = New DataDynamics.ActiveReports.TextBox
        Me.Txt特記事項 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox77 = New DataDynamics.ActiveReports.TextBox
        Me.Txt利用している福祉用具 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox70 = New DataDynamics.ActiveReports.TextBox
        Me.Txt他のサービス利用状況8 = New DataDynamics.ActiveReports.TextBox
        Me.Txt他のサービス利用状況7 = New DataDynamics.ActiveReports.TextBox
        Me.Txt他のサービス利用状況6 = New DataDynamics.ActiveReports.TextBox
        Me.Txt他のサービス利用状況5 = New DataDynamics.ActiveReports.TextBox
        Me.Txt他のサービス利用状況4 = New DataDynamics.ActiveReports.TextBox
        Me.Txt他のサービス利用状況3 = New DataDynamics.ActiveReports.TextBox
        Me.Txt他のサービス利用状況2 = New DataDynamics.ActiveReports.TextBox
        Me.Txt他のサービス利用状況1 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox61 = New DataDynamics.ActiveReports.TextBox
        Me.Txt家族構成_主介護者 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox68 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox73 = New DataDynamics.ActiveReports.TextBox
        Me.Txtご本人の気持ち_内容 = New DataDynamics.ActiveReports.TextBox
        Me.Shape11 = New DataDynamics.ActiveReports.Shape
        Me.Shape10 = New DataDynamics.ActiveReports.Shape
        Me.TextBox62 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox7 = New DataDynamics.ActiveReports.TextBox
        Me.Txt住環境_備考 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox87 = New DataDynamics.ActiveReports.TextBox
        Me.Shape13 = New DataDynamics.ActiveReports.Shape
        Me.Txt作成者 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox93 = New DataDynamics.ActiveReports.TextBox
        Me.Txt作成日 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox92 = New DataDynamics.ActiveReports.TextBox
        Me.Txt管理番号 = New DataDynamics.ActiveReports.TextBox
        Me.Txt管理番号タイトル = New DataDynamics.ActiveReports.TextBox
        Me.Lbl生年月日_和暦年号まる1 = New DataDynamics.ActiveReports.Label
        Me.Lbl生年月日_年 = New DataDynamics.ActiveReports.Label
        Me.Lbl生年月日_月 = New DataDynamics.ActiveReports.Label
        Me.Lbl生年月日_日 = New DataDynamics.ActiveReports.Label
        Me.Lbl生年月日_和暦年号まる2 = New DataDynamics.ActiveReports.Label
        Me.Lbl生年月日_和暦年号まる3 = New DataDynamics.ActiveReports.Label
        Me.TextBox79 = New DataDynamics.ActiveReports.TextBox
        Me.Txt総合的な援助方針 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox88 = New DataDynamics.ActiveReports.TextBox
        Me.Txt意向_ご家族 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox82 = New DataDynamics.ActiveReports.TextBox
        Me.Txt意向_ご本人 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox81 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox80 = New DataDynamics.ActiveReports.TextBox
        Me.Label76 = New DataDynamics.ActiveReports.Label
        Me.Lbl住環境_階数 = New DataDynamics.ActiveReports.Label
        Me.lbl様 = New DataDynamics.ActiveReports.Label
        CType(Me.lblADL日付_年月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl寝返り1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl寝返り2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl寝返り4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lblご本人の気持ち_確認状態1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lblご本人の気持ち_確認状態2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl住環境_戸建, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl住環境_集合住宅, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl住環境_エレベーター_あり, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl住環境_エレベーター_なし, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox147, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl寝返り3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl起き上がり1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl起き上がり2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl起き上がり3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl起き上がり4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl立ち上がり1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl立ち上がり2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl立ち上がり3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl立ち上がり4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl移乗1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl移乗2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl移乗3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl移乗4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl座位1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl座位2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl座位3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl座位4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl屋内歩行1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl屋内歩行2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl屋内歩行3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl屋内歩行4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl屋外歩行1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl屋外歩行2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl屋外歩行3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl屋外歩行4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl移動4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl移動2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl移動1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl移動3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl排泄4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl排泄2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl排泄1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl排泄3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl入浴1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label94, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl入浴2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label96, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl入浴3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label98, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl入浴4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl食事1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl食事2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl食事3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label106, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl食事4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label108, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label109, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl更衣1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl更衣2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label112, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl更衣3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label114, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl更衣4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label116, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label117, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl意思の伝達1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl意思の伝達2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label120, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl意思の伝達3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label122, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl意思の伝達4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label124, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt担当ケアマネジャー, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt支援事業所, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt住所, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt認定期間, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt年齢, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt生年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt性別, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtフリガナ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtケアマネジャーとの相談日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtケアマネジャーとの相談記録, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtご相談内容, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt相談日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtご本人との関係, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt相談者, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt視覚聴覚, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt体重, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt身長, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt身体状況ADL_特記事項, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt認知度の日常生活自立度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt障害日常生活自立度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt麻痺筋力低下, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt疾病, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt特記事項, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用している福祉用具, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt他のサービス利用状況8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt他のサービス利用状況7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt他のサービス利用状況6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt他のサービス利用状況5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt他のサービス利用状況4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt他のサービス利用状況3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt他のサービス利用状況2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt他のサービス利用状況1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt家族構成_主介護者, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtご本人の気持ち_内容, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt住環境_備考, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt作成者, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox93, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt作成日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox92, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt管理番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt管理番号タイトル, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl生年月日_和暦年号まる1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl生年月日_年, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl生年月日_月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl生年月日_日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl生年月日_和暦年号まる2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl生年月日_和暦年号まる3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt総合的な援助方針, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt意向_ご家族, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt意向_ご本人, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl住環境_階数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl様, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblADL日付_年月, Me.Label80, Me.Label78, Me.TextBox85, Me.Shape6, Me.Lbl寝返り1, Me.Label1, Me.Lbl寝返り2, Me.Label3, Me.Label4, Me.Lbl寝返り4, Me.Lblご本人の気持ち_確認状態1, Me.Label65, Me.Lblご本人の気持ち_確認状態2, Me.Label67, Me.Lbl住環境_戸建, Me.Label71, Me.Label72, Me.Lbl住環境_集合住宅, Me.Label74, Me.Label75, Me.TextBox90, Me.Label2, Me.Lbl住環境_エレベーター_あり, Me.Label6, Me.Lbl住環境_エレベーター_なし, Me.Label10, Me.Label5, Me.Label8, Me.TextBox147, Me.Label43, Me.Lbl寝返り3, Me.Lbl起き上がり1, Me.Label9, Me.Label11, Me.Lbl起き上がり2, Me.Lbl起き上がり3, Me.Label51, Me.Lbl起き上がり4, Me.Label56, Me.Lbl立ち上がり1, Me.Label15, Me.Label17, Me.Lbl立ち上がり2, Me.Lbl立ち上がり3, Me.Label62, Me.Lbl立ち上がり4, Me.Label66, Me.Lbl移乗1, Me.Label21, Me.Lbl移乗2, Me.Label68, Me.Lbl移乗3, Me.Label70, Me.Label73, Me.Lbl移乗4, Me.Lbl座位1, Me.Label27, Me.Label29, Me.Lbl座位2, Me.Lbl座位3, Me.Label82, Me.Lbl座位4, Me.Label84, Me.Lbl屋内歩行1, Me.Label14, Me.Lbl屋内歩行2, Me.Label18, Me.Lbl屋内歩行3, Me.Label22, Me.Lbl屋内歩行4, Me.Lbl屋外歩行1, Me.Label30, Me.Label32, Me.Lbl屋外歩行2, Me.Lbl屋外歩行3, Me.Label35, Me.Lbl屋外歩行4, Me.Label37, Me.Label38, Me.Label39, Me.Lbl移動4, Me.Lbl移動2, Me.Label42, Me.Lbl移動1, Me.Lbl移動3, Me.Label47, Me.Label49, Me.Label52, Me.Lbl排泄4, Me.Lbl排泄2, Me.Label57, Me.Lbl排泄1, Me.Lbl排泄3, Me.Label63, Me.Lbl入浴1, Me.Label94, Me.Lbl入浴2, Me.Label96, Me.Lbl入浴3, Me.Label98, Me.Lbl入浴4, Me.Label100, Me.Label101, Me.Lbl食事1, Me.Lbl食事2, Me.Label104, Me.Lbl食事3, Me.Label106, Me.Lbl食事4, Me.Label108, Me.Label109, Me.Lbl更衣1, Me.Lbl更衣2, Me.Label112, Me.Lbl更衣3, Me.Label114, Me.Lbl更衣4, Me.Label116, Me.Label117, Me.Lbl意思の伝達1, Me.Lbl意思の伝達2, Me.Label120, Me.Lbl意思の伝達3, Me.Label122, Me.Lbl意思の伝達4, Me.Label124, Me.Txt担当ケアマネジャー, Me.TextBox24, Me.Txt支援事業所, Me.TxtTel, Me.TextBox17, Me.TextBox22, Me.Txt住所, Me.TextBox3, Me.Txt認定期間, Me.Txt介護度, Me.Txt年齢, Me.Txt生年月日, Me.Txt氏名, Me.TextBox2, Me.TextBox14, Me.TextBox12, Me.TextBox10, Me.TextBox8, Me.Txt性別, Me.TextBox6, Me.Txtフリガナ, Me.TextBox1, Me.Txtケアマネジャーとの相談日, Me.TextBox35, Me.Txtケアマネジャーとの相談記録, Me.TextBox33, Me.Txtご相談内容, Me.Txt相談日, Me.TextBox31, Me.Txtご本人との関係, Me.TextBox28, Me.Txt相談者, Me.TextBox19, Me.TextBox26, Me.Txt視覚聴覚, Me.TextBox56, Me.Shape16, Me.TextBox55, Me.Shape12, Me.TextBox54, Me.Shape15, Me.TextBox5, Me.Shape14, Me.TextBox4, Me.Shape9, Me.TextBox53, Me.Shape8, Me.TextBox52, Me.Shape7, Me.TextBox51, Me.Label26, Me.TextBox50, Me.Shape5, Me.TextBox49, Me.Shape4, Me.TextBox48, Me.Shape3, Me.TextBox47, Me.Shape2, Me.TextBox46, Me.Shape1, Me.TextBox45, Me.Txt体重, Me.TextBox40, Me.Txt身長, Me.TextBox38, Me.TextBox37, Me.txt身体状況ADL_特記事項, Me.TextBox16, Me.Txt認知度の日常生活自立度, Me.TextBox75, Me.Txt障害日常生活自立度, Me.TextBox72, Me.txt麻痺筋力低下, Me.txt疾病, Me.TextBox13, Me.TextBox9, Me.Txt特記事項, Me.TextBox77, Me.Txt利用している福祉用具, Me.TextBox70, Me.Txt他のサービス利用状況8, Me.Txt他のサービス利用状況7, Me.Txt他のサービス利用状況6, Me.Txt他のサービス利用状況5, Me.Txt他のサービス利用状況4, Me.Txt他のサービス利用状況3, Me.Txt他のサービス利用状況2, Me.Txt他のサービス利用状況1, Me.TextBox61, Me.Txt家族構成_主介護者, Me.TextBox68, Me.TextBox73, Me.Txtご本人の気持ち_内容, Me.Shape11, Me.Shape10, Me.TextBox62, Me.TextBox7, Me.Txt住環境_備考, Me.TextBox87, Me.Shape13, Me.Txt作成者, Me.TextBox93, Me.Txt作成日, Me.TextBox92, Me.Txt管理番号, Me.Txt管理番号タイトル, Me.Lbl生年月日_和暦年号まる1, Me.Lbl生年月日_年, Me.Lbl生年月日_月, Me.Lbl生年月日_日, Me.Lbl生年月日_和暦年号まる2, Me.Lbl生年月日_和暦年号まる3, Me.TextBox79, Me.Txt総合的な援助方針, Me.TextBox88, Me.Txt意向_ご家族, Me.TextBox82, Me.Txt意向_ご本人, Me.TextBox81, Me.TextBox80, Me.Label76, Me.Lbl住環境_階数, Me.lbl様})
        Me.Detail.Height = 11.11735!
        Me.Detail.Name = "Detail"
        '
        'lblADL日付_年月
        '
        Me.lblADL日付_年月.Height = 0.2!
        Me.lblADL日付_年月.HyperLink = Nothing
        Me.lblADL日付_年月.Left = 1.907874!
        Me.lblADL日付_年月.Name = "lblADL日付_年月"
        Me.lblADL日付_年月.Style = "vertical-align: middle"
        Me.lblADL日付_年月.Text = ""
        Me.lblADL日付_年月.Top = 3.492518!
        Me.lblADL日付_年月.Width = 0.8188977!
        '
        'Label80
        '
        Me.Label80.Height = 0.2!
        Me.Label80.HyperLink = Nothing
        Me.Label80.Left = 2.726772!
        Me.Label80.Name = "Label80"
        Me.Label80.Style = "vertical-align: middle"
        Me.Label80.Text = "）現在"
        Me.Label80.Top = 3.492518!
        Me.Label80.Width = 0.4468502!
        '
        'Label78
        '
        Me.Label78.Height = 0.2!
        Me.Label78.HyperLink = Nothing
        Me.Label78.Left = 1.711417!
        Me.Label78.Name = "Label78"
        Me.Label78.Style = "vertical-align: middle"
        Me.Label78.Text = "（"
        Me.Label78.Top = 3.492518!
        Me.Label78.Width = 0.2059054!
        '
        'TextBox85
        '
        Me.TextBox85.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox85.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox85.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox85.Height = 0.2362205!
        Me.TextBox85.Left = 4.8063!
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.Style = "background-color: LightGrey; font-weight: bold; text-align: center; vertical-ali" & _
            "gn: middle"
        Me.TextBox85.Text = "住環境"
        Me.TextBox85.Top = 8.342914!
        Me.TextBox85.Width = 0.8751969!
        '
        'Shape6
        '
        Me.Shape6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Shape6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Shape6.Height = 0.3043298!
        Me.Shape6.Left = 0.6681103!
        Me.Shape6.LineWeight = 0.0!
        Me.Shape6.Name = "Shape6"
        Me.Shape6.RoundingRadius = 9.999999!
        Me.Shape6.Top = 5.528345!
        Me.Shape6.Width = 2.5!
        '
        'Lbl寝返り1
        '
        Me.Lbl寝返り1.Height = 0.3043298!
        Me.Lbl寝返り1.HyperLink = Nothing
        Me.Lbl寝返り1.Left = 0.6783465!
        Me.Lbl寝返り1.Name = "Lbl寝返り1"
        Me.Lbl寝返り1.Style = "text-align: center; vertical-align: middle"
        Me.Lbl寝返り1.Tag = "つかまらないでできる"
        Me.Lbl寝返り1.Text = "□"
        Me.Lbl寝返り1.Top = 4.006691!
        Me.Lbl寝返り1.Width = 0.1456693!
        '
        'Label1
        '
        Me.Label1.Height = 0.3043298!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.8275591!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 5.5pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label1.Text = "つかまらな いでできる"
        Me.Label1.Top = 4.006691!
        Me.Label1.Width = 0.4885827!
        '
        'Lbl寝返り2
        '
        Me.Lbl寝返り2.Height = 0.3043298!
        Me.Lbl寝返り2.HyperLink = Nothing
        Me.Lbl寝返り2.Left = 1.318897!
        Me.Lbl寝返り2.Name = "Lbl寝返り2"
        Me.Lbl寝返り2.Style = "text-align: center; vertical-align: middle"
        Me.Lbl寝返り2.Tag = "何かにつかまればできる"
        Me.Lbl寝返り2.Text = "□"
        Me.Lbl寝返り2.Top = 4.00669!
        Me.Lbl寝返り2.Width = 0.1456694!
        '
        'Label3
        '
        Me.Label3.Height = 0.3043298!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 1.464566!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 5.5pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label3.Text = "何かにつかまればできる"
        Me.Label3.Top = 4.00669!
        Me.Label3.Width = 0.4885827!
        '
        'Label4
        '
        Me.Label4.Height = 0.3043298!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 2.741339!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 5.5pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label4.Text = "できない"
        Me.Label4.Top = 4.017323!
        Me.Label4.Width = 0.4322848!
        '
        'Lbl寝返り4
        '
        Me.Lbl寝返り4.Height = 0.3043298!
        Me.Lbl寝返り4.HyperLink = Nothing
        Me.Lbl寝返り4.Left = 2.590157!
        Me.Lbl寝返り4.Name = "Lbl寝返り4"
        Me.Lbl寝返り4.Style = "text-align: center; vertical-align: middle"
        Me.Lbl寝返り4.Tag = "できない"
        Me.Lbl寝返り4.Text = "□"
        Me.Lbl寝返り4.Top = 4.00669!
        Me.Lbl寝返り4.Width = 0.1456694!
        '
        'Lblご本人の気持ち_確認状態1
        '
        Me.Lblご本人の気持ち_確認状態1.Height = 0.1968502!
        Me.Lblご本人の気持ち_確認状態1.HyperLink = Nothing
        Me.Lblご本人の気持ち_確認状態1.Left = 4.177167!
        Me.Lblご本人の気持ち_確認状態1.Name = "Lblご本人の気持ち_確認状態1"
        Me.Lblご本人の気持ち_確認状態1.Style = "text-align: center; vertical-align: middle"
        Me.Lblご本人の気持ち_確認状態1.Tag = "利用者から確認できた"
        Me.Lblご本人の気持ち_確認状態1.Text = "□"
        Me.Lblご本人の気持ち_確認状態1.Top = 7.179134!
        Me.Lblご本人の気持ち_確認状態1.Width = 0.1456695!
        '
        'Label65
        '
        Me.Label65.Height = 0.2070869!
        Me.Label65.HyperLink = Nothing
        Me.Label65.Left = 4.323623!
        Me.Label65.Name = "Label65"
        Me.Label65.Style = "font-size: 6pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label65.Text = "利用者から確認できた"
        Me.Label65.Top = 7.168897!
        Me.Label65.Width = 0.906693!
        '
        'Lblご本人の気持ち_確認状態2
        '
        Me.Lblご本人の気持ち_確認状態2.Height = 0.2070869!
        Me.Lblご本人の気持ち_確認状態2.HyperLink = Nothing
        Me.Lblご本人の気持ち_確認状態2.Left = 5.363386!
        Me.Lblご本人の気持ち_確認状態2.Name = "Lblご本人の気持ち_確認状態2"
        Me.Lblご本人の気持ち_確認状態2.Style = "text-align: center; vertical-align: middle"
        Me.Lblご本人の気持ち_確認状態2.Tag = "利用者から確認できなかった"
        Me.Lblご本人の気持ち_確認状態2.Text = "□"
        Me.Lblご本人の気持ち_確認状態2.Top = 7.179134!
        Me.Lblご本人の気持ち_確認状態2.Width = 0.1456694!
        '
        'Label67
        '
        Me.Label67.Height = 0.2070864!
        Me.Label67.HyperLink = Nothing
        Me.Label67.Left = 5.509056!
        Me.Label67.Name = "Label67"
        Me.Label67.Style = "font-size: 6pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label67.Text = "利用者から確認できなかった"
        Me.Label67.Top = 7.168897!
        Me.Label67.Width = 1.172048!
        '
        'Lbl住環境_戸建
        '
        Me.Lbl住環境_戸建.Height = 0.2086609!
        Me.Lbl住環境_戸建.HyperLink = Nothing
        Me.Lbl住環境_戸建.Left = 4.803545!
        Me.Lbl住環境_戸建.Name = "Lbl住環境_戸建"
        Me.Lbl住環境_戸建.Style = "vertical-align: middle"
        Me.Lbl住環境_戸建.Tag = "戸建"
        Me.Lbl住環境_戸建.Text = "□"
        Me.Lbl住環境_戸建.Top = 8.594095!
        Me.Lbl住環境_戸建.Width = 0.1456694!
        '
        'Label71
        '
        Me.Label71.Height = 0.2086609!
        Me.Label71.HyperLink = Nothing
        Me.Label71.Left = 4.949214!
        Me.Label71.Name = "Label71"
        Me.Label71.Style = "font-size: 9pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label71.Text = "戸建"
        Me.Label71.Top = 8.594095!
        Me.Label71.Width = 0.5937009!
        '
        'Label72
        '
        Me.Label72.Height = 0.2086609!
        Me.Label72.HyperLink = Nothing
        Me.Label72.Left = 4.949214!
        Me.Label72.Name = "Label72"
        Me.Label72.Style = "font-size: 9pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label72.Text = "集合住宅"
        Me.Label72.Top = 8.802756!
        Me.Label72.Width = 0.5937009!
        '
        'Lbl住環境_集合住宅
        '
        Me.Lbl住環境_集合住宅.Height = 0.2086609!
        Me.Lbl住環境_集合住宅.HyperLink = Nothing
        Me.Lbl住環境_集合住宅.Left = 4.803545!
        Me.Lbl住環境_集合住宅.Name = "Lbl住環境_集合住宅"
        Me.Lbl住環境_集合住宅.Style = "vertical-align: middle"
        Me.Lbl住環境_集合住宅.Tag = "集合住宅"
        Me.Lbl住環境_集合住宅.Text = "□"
        Me.Lbl住環境_集合住宅.Top = 8.802756!
        Me.Lbl住環境_集合住宅.Width = 0.1456694!
        '
        'Label74
        '
        Me.Label74.Height = 0.2086609!
        Me.Label74.HyperLink = Nothing
        Me.Label74.Left = 4.803544!
        Me.Label74.Name = "Label74"
        Me.Label74.Style = "font-size: 9pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label74.Text = "(  エレベーター"
        Me.Label74.Top = 9.011417!
        Me.Label74.Width = 0.9751969!
        '
        'Label75
        '
        Me.Label75.Height = 0.2086609!
        Me.Label75.HyperLink = Nothing
        Me.Label75.Left = 5.646066!
        Me.Label75.Name = "Label75"
        Me.Label75.Style = "font-size: 9pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label75.Text = "(  "
        Me.Label75.Top = 8.802756!
        Me.Label75.Width = 0.2086616!
        '
        'TextBox90
        '
        Me.TextBox90.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox90.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox90.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox90.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox90.Height = 0.6496063!
        Me.TextBox90.Left = 0!
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
End Class
