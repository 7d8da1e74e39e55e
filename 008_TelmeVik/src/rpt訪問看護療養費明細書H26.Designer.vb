Partial Public Class rpt訪問看護療養費明細書H26
    Inherits DataDynamics.ActiveReports.ActiveReport

    'メモ:  以下のプロシージャは Data Dynamics ActiveReports で必要です。
    'デザイナを使用して変更できます。  コード エディタを使って
    '変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.Label85 = New DataDynamics.ActiveReports.Label
        Me.Line72 = New DataDynamics.ActiveReports.Line
        Me.Line81 = New DataDynamics.ActiveReports.Line
        Me.Line51 = New DataDynamics.ActiveReports.Line
        Me.Line55 = New DataDynamics.ActiveReports.Line
        Me.Label47 = New DataDynamics.ActiveReports.Label
        Me.Label20 = New DataDynamics.ActiveReports.Label
        Me.Label116 = New DataDynamics.ActiveReports.Label
        Me.Label117 = New DataDynamics.ActiveReports.Label
        Me.Line57 = New DataDynamics.ActiveReports.Line
        Me.Label64 = New DataDynamics.ActiveReports.Label
        Me.Line61 = New DataDynamics.ActiveReports.Line
        Me.Label107 = New DataDynamics.ActiveReports.Label
        Me.Label106 = New DataDynamics.ActiveReports.Label
        Me.Label105 = New DataDynamics.ActiveReports.Label
        Me.Label88 = New DataDynamics.ActiveReports.Label
        Me.Label95 = New DataDynamics.ActiveReports.Label
        Me.Label84 = New DataDynamics.ActiveReports.Label
        Me.Label87 = New DataDynamics.ActiveReports.Label
        Me.Label86 = New DataDynamics.ActiveReports.Label
        Me.Label71 = New DataDynamics.ActiveReports.Label
        Me.Label72 = New DataDynamics.ActiveReports.Label
        Me.Label70 = New DataDynamics.ActiveReports.Label
        Me.Label69 = New DataDynamics.ActiveReports.Label
        Me.Label73 = New DataDynamics.ActiveReports.Label
        Me.Label52 = New DataDynamics.ActiveReports.Label
        Me.Label53 = New DataDynamics.ActiveReports.Label
        Me.Label54 = New DataDynamics.ActiveReports.Label
        Me.Label55 = New DataDynamics.ActiveReports.Label
        Me.txt主たる傷病名 = New DataDynamics.ActiveReports.TextBox
        Me.Label48 = New DataDynamics.ActiveReports.Label
        Me.Label17 = New DataDynamics.ActiveReports.Label
        Me.Label42 = New DataDynamics.ActiveReports.Label
        Me.Label43 = New DataDynamics.ActiveReports.Label
        Me.Label36 = New DataDynamics.ActiveReports.Label
        Me.Label31 = New DataDynamics.ActiveReports.Label
        Me.Line34 = New DataDynamics.ActiveReports.Line
        Me.Shape1 = New DataDynamics.ActiveReports.Shape
        Me.Label24 = New DataDynamics.ActiveReports.Label
        Me.Shape31 = New DataDynamics.ActiveReports.Shape
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.txt保険_種類 = New DataDynamics.ActiveReports.TextBox
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label14 = New DataDynamics.ActiveReports.Label
        Me.Label15 = New DataDynamics.ActiveReports.Label
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lbl請求対象年月 = New DataDynamics.ActiveReports.Label
        Me.Line4 = New DataDynamics.ActiveReports.Line
        Me.Label23 = New DataDynamics.ActiveReports.Label
        Me.Label25 = New DataDynamics.ActiveReports.Label
        Me.txt被保険者証_記号番号 = New DataDynamics.ActiveReports.TextBox
        Me.txt訪問看護ステーションの住所及び名称 = New DataDynamics.ActiveReports.TextBox
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.txt都道府県番号 = New DataDynamics.ActiveReports.TextBox
        Me.txtステーションコード = New DataDynamics.ActiveReports.TextBox
        Me.txt氏名 = New DataDynamics.ActiveReports.TextBox
        Me.Label13 = New DataDynamics.ActiveReports.Label
        Me.Label18 = New DataDynamics.ActiveReports.Label
        Me.Label19 = New DataDynamics.ActiveReports.Label
        Me.Label26 = New DataDynamics.ActiveReports.Label
        Me.Label27 = New DataDynamics.ActiveReports.Label
        Me.Label28 = New DataDynamics.ActiveReports.Label
        Me.Label29 = New DataDynamics.ActiveReports.Label
        Me.Label30 = New DataDynamics.ActiveReports.Label
        Me.Label32 = New DataDynamics.ActiveReports.Label
        Me.txt生年月日 = New DataDynamics.ActiveReports.TextBox
        Me.Label33 = New DataDynamics.ActiveReports.Label
        Me.TextBox19 = New DataDynamics.ActiveReports.TextBox
        Me.Label34 = New DataDynamics.ActiveReports.Label
        Me.Label35 = New DataDynamics.ActiveReports.Label
        Me.Label37 = New DataDynamics.ActiveReports.Label
        Me.Label38 = New DataDynamics.ActiveReports.Label
        Me.Label39 = New DataDynamics.ActiveReports.Label
        Me.Label40 = New DataDynamics.ActiveReports.Label
        Me.txt公費負担者番号_1 = New DataDynamics.ActiveReports.TextBox
        Me.txt公費負担者番号_2 = New DataDynamics.ActiveReports.TextBox
        Me.Label16 = New DataDynamics.ActiveReports.Label
        Me.txt公費負担医療受給者番号_2 = New DataDynamics.ActiveReports.TextBox
        Me.txt公費負担医療受給者番号_1 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox27 = New DataDynamics.ActiveReports.TextBox
        Me.Label41 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.Line6 = New DataDynamics.ActiveReports.Line
        Me.Line7 = New DataDynamics.ActiveReports.Line
        Me.Line8 = New DataDynamics.ActiveReports.Line
        Me.Line9 = New DataDynamics.ActiveReports.Line
        Me.Line10 = New DataDynamics.ActiveReports.Line
        Me.Line11 = New DataDynamics.ActiveReports.Line
        Me.Line12 = New DataDynamics.ActiveReports.Line
        Me.Line13 = New DataDynamics.ActiveReports.Line
        Me.txt保険_単独併用 = New DataDynamics.ActiveReports.TextBox
        Me.txt保険_本人家族 = New DataDynamics.ActiveReports.TextBox
        Me.Line15 = New DataDynamics.ActiveReports.Line
        Me.Line17 = New DataDynamics.ActiveReports.Line
        Me.Line18 = New DataDynamics.ActiveReports.Line
        Me.Line19 = New DataDynamics.ActiveReports.Line
        Me.Line20 = New DataDynamics.ActiveReports.Line
        Me.Line21 = New DataDynamics.ActiveReports.Line
        Me.Line22 = New DataDynamics.ActiveReports.Line
        Me.Line23 = New DataDynamics.ActiveReports.Line
        Me.Line24 = New DataDynamics.ActiveReports.Line
        Me.Line25 = New DataDynamics.ActiveReports.Line
        Me.Line26 = New DataDynamics.ActiveReports.Line
        Me.txt保険者番号 = New DataDynamics.ActiveReports.TextBox
        Me.Line28 = New DataDynamics.ActiveReports.Line
        Me.Line29 = New DataDynamics.ActiveReports.Line
        Me.Line27 = New DataDynamics.ActiveReports.Line
        Me.Line30 = New DataDynamics.ActiveReports.Line
        Me.Line31 = New DataDynamics.ActiveReports.Line
        Me.Line32 = New DataDynamics.ActiveReports.Line
        Me.txt訪問した住所 = New DataDynamics.ActiveReports.TextBox
        Me.Line33 = New DataDynamics.ActiveReports.Line
        Me.Line35 = New DataDynamics.ActiveReports.Line
        Me.Line36 = New DataDynamics.ActiveReports.Line
        Me.Line37 = New DataDynamics.ActiveReports.Line
        Me.Line38 = New DataDynamics.ActiveReports.Line
        Me.txt特記 = New DataDynamics.ActiveReports.TextBox
        Me.circle職務上の理由_1 = New DataDynamics.ActiveReports.Shape
        Me.circle職務上の理由_2 = New DataDynamics.ActiveReports.Shape
        Me.circle職務上の理由_3 = New DataDynamics.ActiveReports.Shape
        Me.circle性別_男 = New DataDynamics.ActiveReports.Shape
        Me.circle性別_女 = New DataDynamics.ActiveReports.Shape
        Me.circle生年月日_明治 = New DataDynamics.ActiveReports.Shape
        Me.circle生年月日_大正 = New DataDynamics.ActiveReports.Shape
        Me.circle生年月日_昭和 = New DataDynamics.ActiveReports.Shape
        Me.circle生年月日_平成 = New DataDynamics.ActiveReports.Shape
        Me.circle給付_10割 = New DataDynamics.ActiveReports.Shape
        Me.circle給付_9割 = New DataDynamics.ActiveReports.Shape
        Me.circle給付_8割 = New DataDynamics.ActiveReports.Shape
        Me.circle給付_7割 = New DataDynamics.ActiveReports.Shape
        Me.txt給付割合_その他 = New DataDynamics.ActiveReports.TextBox
        Me.Line14 = New DataDynamics.ActiveReports.Line
        Me.Line16 = New DataDynamics.ActiveReports.Line
        Me.Line39 = New DataDynamics.ActiveReports.Line
        Me.Line40 = New DataDynamics.ActiveReports.Line
        Me.Line41 = New DataDynamics.ActiveReports.Line
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Line42 = New DataDynamics.ActiveReports.Line
        Me.Line43 = New DataDynamics.ActiveReports.Line
        Me.Line44 = New DataDynamics.ActiveReports.Line
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label12 = New DataDynamics.ActiveReports.Label
        Me.Line45 = New DataDynamics.ActiveReports.Line
        Me.Line46 = New DataDynamics.ActiveReports.Line
        Me.Line47 = New DataDynamics.ActiveReports.Line
        Me.Line48 = New DataDynamics.ActiveReports.Line
        Me.Line49 = New DataDynamics.ActiveReports.Line
        Me.Line50 = New DataDynamics.ActiveReports.Line
        Me.Label44 = New DataDynamics.ActiveReports.Label
        Me.Line53 = New DataDynamics.ActiveReports.Line
        Me.Line54 = New DataDynamics.ActiveReports.Line
        Me.Label45 = New DataDynamics.ActiveReports.Label
        Me.Label46 = New DataDynamics.ActiveReports.Label
        Me.circle疾病の有無_1 = New DataDynamics.ActiveReports.Shape
        Me.Label49 = New DataDynamics.ActiveReports.Label
        Me.Label50 = New DataDynamics.ActiveReports.Label
        Me.circle疾病の有無_2 = New DataDynamics.ActiveReports.Shape
        Me.circle疾病の有無_3 = New DataDynamics.ActiveReports.Shape
        Me.Label51 = New DataDynamics.ActiveReports.Label
        Me.txt心身の状態 = New DataDynamics.ActiveReports.TextBox
        Me.Line56 = New DataDynamics.ActiveReports.Line
        Me.Line52 = New DataDynamics.ActiveReports.Line
        Me.Line58 = New DataDynamics.ActiveReports.Line
        Me.Label56 = New DataDynamics.ActiveReports.Label
        Me.txt指示期間 = New DataDynamics.ActiveReports.TextBox
        Me.txt特別指示期間 = New DataDynamics.ActiveReports.TextBox
        Me.txt精神特別指示期間 = New DataDynamics.ActiveReports.TextBox
        Me.Label57 = New DataDynamics.ActiveReports.Label
        Me.Label58 = New DataDynamics.ActiveReports.Label
        Me.Label59 = New DataDynamics.ActiveReports.Label
        Me.Label60 = New DataDynamics.ActiveReports.Label
        Me.Label61 = New DataDynamics.ActiveReports.Label
        Me.Label62 = New DataDynamics.ActiveReports.Label
        Me.Label63 = New DataDynamics.ActiveReports.Label
        Me.circle訪問終了の状況_1 = New DataDynamics.ActiveReports.Shape
        Me.circle訪問終了の状況_2 = New DataDynamics.ActiveReports.Shape
        Me.circle訪問終了の状況_3 = New DataDynamics.ActiveReports.Shape
        Me.circle訪問終了の状況_4 = New DataDynamics.ActiveReports.Shape
        Me.circle訪問終了の状況_5 = New DataDynamics.ActiveReports.Shape
        Me.txt訪問終了の状況_その他 = New DataDynamics.ActiveReports.TextBox
        Me.Label65 = New DataDynamics.ActiveReports.Label
        Me.Label66 = New DataDynamics.ActiveReports.Label
        Me.Line59 = New DataDynamics.ActiveReports.Line
        Me.Label67 = New DataDynamics.ActiveReports.Label
        Me.Label68 = New DataDynamics.ActiveReports.Label
        Me.txt訪問開始年月日 = New DataDynamics.ActiveReports.TextBox
        Me.txt訪問終了年月日時刻 = New DataDynamics.ActiveReports.TextBox
        Me.txt死亡の状況_年月日時刻 = New DataDynamics.ActiveReports.TextBox
        Me.txt主治医の属する医療機関の名称 = New DataDynamics.ActiveReports.TextBox
        Me.txt主治医の氏名 = New DataDynamics.ActiveReports.TextBox
        Me.txt精神指示期間 = New DataDynamics.ActiveReports.TextBox
        Me.circle死亡の状況_1 = New DataDynamics.ActiveReports.Shape
        Me.circle死亡の状況_2 = New DataDynamics.ActiveReports.Shape
        Me.circle死亡の状況_3 = New DataDynamics.ActiveReports.Shape
        Me.Label74 = New DataDynamics.ActiveReports.Label
        Me.txt死亡の状況_場所_その他 = New DataDynamics.ActiveReports.TextBox
        Me.Label75 = New DataDynamics.ActiveReports.Label
        Me.circle死亡の状況_4 = New DataDynamics.ActiveReports.Shape
        Me.circle死亡の状況_5 = New DataDynamics.ActiveReports.Shape
        Me.Line60 = New DataDynamics.ActiveReports.Line
        Me.Label76 = New DataDynamics.ActiveReports.Label
        Me.Line62 = New DataDynamics.ActiveReports.Line
        Me.Label77 = New DataDynamics.ActiveReports.Label
        Me.Line64 = New DataDynamics.ActiveReports.Line
        Me.Label78 = New DataDynamics.ActiveReports.Label
        Me.Label79 = New DataDynamics.ActiveReports.Label
        Me.Label80 = New DataDynamics.ActiveReports.Label
        Me.Label81 = New DataDynamics.ActiveReports.Label
        Me.Label82 = New DataDynamics.ActiveReports.Label
        Me.txt情報提供療養費 = New DataDynamics.ActiveReports.TextBox
        Me.Line66 = New DataDynamics.ActiveReports.Line
        Me.Line67 = New DataDynamics.ActiveReports.Line
        Me.txt主治医への直近報告年月日 = New DataDynamics.ActiveReports.TextBox
        Me.Label83 = New DataDynamics.ActiveReports.Label
        Me.Line69 = New DataDynamics.ActiveReports.Line
        Me.Line70 = New DataDynamics.ActiveReports.Line
        Me.Line71 = New DataDynamics.ActiveReports.Line
        Me.Line73 = New DataDynamics.ActiveReports.Line
        Me.LineUnder = New DataDynamics.ActiveReports.Line
        Me.txt提供した情報の概要 = New DataDynamics.ActiveReports.TextBox
        Me.txt情報提供先の市区町村等の名称 = New DataDynamics.ActiveReports.TextBox
        Me.txtターミナルケア療養費 = New DataDynamics.ActiveReports.TextBox
        Me.Line74 = New DataDynamics.ActiveReports.Line
        Me.Line75 = New DataDynamics.ActiveReports.Line
        Me.txt実日数_保険 = New DataDynamics.ActiveReports.TextBox
        Me.txt実日数_公費1 = New DataDynamics.ActiveReports.TextBox
        Me.txt実日数_公費2 = New DataDynamics.ActiveReports.TextBox
        Me.Label89 = New DataDynamics.ActiveReports.Label
        Me.Label90 = New DataDynamics.ActiveReports.Label
        Me.Label91 = New DataDynamics.ActiveReports.Label
        Me.Label92 = New DataDynamics.ActiveReports.Label
        Me.Label93 = New DataDynamics.ActiveReports.Label
        Me.Label94 = New DataDynamics.ActiveReports.Label
        Me.Label96 = New DataDynamics.ActiveReports.Label
        Me.Label97 = New DataDynamics.ActiveReports.Label
        Me.Label98 = New DataDynamics.ActiveReports.Label
        Me.Line76 = New DataDynamics.ActiveReports.Line
        Me.Label99 = New DataDynamics.ActiveReports.Label
        Me.Line77 = New DataDynamics.ActiveReports.Line
        Me.Label100 = New DataDynamics.ActiveReports.Label
        Me.Label101 = New DataDynamics.ActiveReports.Label
        Me.Label102 = New DataDynamics.ActiveReports.Label
        Me.Label103 = New DataDynamics.ActiveReports.Label
        Me.Label104 = New DataDynamics.ActiveReports.Label
        Me.Line78 = New DataDynamics.ActiveReports.Line
        Me.Line63 = New DataDynamics.ActiveReports.Line
        Me.Line65 = New DataDynamics.ActiveReports.Line
        Me.Label108 = New DataDynamics.ActiveReports.Label
        Me.txt特記事項 = New DataDynamics.ActiveReports.TextBox
        Me.Line68 = New DataDynamics.ActiveReports.Line
        Me.txt合計_請求_保険 = New DataDynamics.ActiveReports.TextBox
        Me.txt合計_請求_公費1 = New DataDynamics.ActiveReports.TextBox
        Me.txt合計_請求_公費2 = New DataDynamics.ActiveReports.TextBox
        Me.txt負担金額_公費1 = New DataDynamics.ActiveReports.TextBox
        Me.txt負担金額_公費2 = New DataDynamics.ActiveReports.TextBox
        Me.Line79 = New DataDynamics.ActiveReports.Line
        Me.txt基本療養費ⅠおよびⅡ = New DataDynamics.ActiveReports.TextBox
        Me.Line80 = New DataDynamics.ActiveReports.Line
        Me.Label109 = New DataDynamics.ActiveReports.Label
        Me.txt精神療養費Ⅰ及びⅢ = New DataDynamics.ActiveReports.TextBox
        Me.Label110 = New DataDynamics.ActiveReports.Label
        Me.Label111 = New DataDynamics.ActiveReports.Label
        Me.Label112 = New DataDynamics.ActiveReports.Label
        Me.Label113 = New DataDynamics.ActiveReports.Label
        Me.txt基本療養費Ⅲ = New DataDynamics.ActiveReports.TextBox
        Me.txt管理療養費 = New DataDynamics.ActiveReports.TextBox
        Me.txt精神療養費Ⅳ = New DataDynamics.ActiveReports.TextBox
        Me.Label114 = New DataDynamics.ActiveReports.Label
        Me.txt精神療養費Ⅱ = New DataDynamics.ActiveReports.TextBox
        Me.Label115 = New DataDynamics.ActiveReports.Label
        Me.txt備考 = New DataDynamics.ActiveReports.TextBox
        Me.SubReport1 = New DataDynamics.ActiveReports.SubReport
        Me.circle給付割合_その他 = New DataDynamics.ActiveReports.Shape
        Me.circle人工呼吸器 = New DataDynamics.ActiveReports.Shape
        Me.Label21 = New DataDynamics.ActiveReports.Label
        Me.circle気管カニューレ = New DataDynamics.ActiveReports.Shape
        Me.Label22 = New DataDynamics.ActiveReports.Label
        Me.circle褥瘡 = New DataDynamics.ActiveReports.Shape
        Me.txt負担金額_保険 = New DataDynamics.ActiveReports.TextBox
        Me.Label118 = New DataDynamics.ActiveReports.Label
        Me.txt負担金額_減額_値 = New DataDynamics.ActiveReports.TextBox
        Me.circle負担金額_減額_単位_割 = New DataDynamics.ActiveReports.Shape
        Me.circle負担金額_減額_単位_円 = New DataDynamics.ActiveReports.Shape
        Me.circle負担金額_減額_状態_免除 = New DataDynamics.ActiveReports.Shape
        Me.circle負担金額_減額_状態_支払猶予 = New DataDynamics.ActiveReports.Shape
        Me.circle24時間_対応 = New DataDynamics.ActiveReports.Shape
        Me.circle24時間_連絡 = New DataDynamics.ActiveReports.Shape
        Me.Label119 = New DataDynamics.ActiveReports.Label
        Me.Label120 = New DataDynamics.ActiveReports.Label
        Me.Label121 = New DataDynamics.ActiveReports.Label
        CType(Me.Label85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label116, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label117, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label107, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label106, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label105, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label95, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label86, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt主たる傷病名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt保険_種類, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl請求対象年月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt被保険者証_記号番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt訪問看護ステーションの住所及び名称, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt都道府県番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtステーションコード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt生年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt公費負担者番号_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt公費負担者番号_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt公費負担医療受給者番号_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt公費負担医療受給者番号_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt保険_単独併用, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt保険_本人家族, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt保険者番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt訪問した住所, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt特記, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt給付割合_その他, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt心身の状態, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt指示期間, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt特別指示期間, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt精神特別指示期間, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt訪問終了の状況_その他, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt訪問開始年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt訪問終了年月日時刻, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt死亡の状況_年月日時刻, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt主治医の属する医療機関の名称, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt主治医の氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt精神指示期間, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt死亡の状況_場所_その他, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt情報提供療養費, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt主治医への直近報告年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt提供した情報の概要, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt情報提供先の市区町村等の名称, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtターミナルケア療養費, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt実日数_保険, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt実日数_公費1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt実日数_公費2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label89, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label91, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label92, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label93, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label94, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label96, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label97, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label98, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label99, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label103, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label108, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt特記事項, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt合計_請求_保険, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt合計_請求_公費1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt合計_請求_公費2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt負担金額_公費1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt負担金額_公費2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt基本療養費ⅠおよびⅡ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label109, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt精神療養費Ⅰ及びⅢ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label110, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label112, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label113, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt基本療養費Ⅲ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt管理療養費, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt精神療養費Ⅳ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label114, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt精神療養費Ⅱ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label115, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt備考, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt負担金額_保険, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label118, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt負担金額_減額_値, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label119, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label120, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label121, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label85, Me.Line72, Me.Line81, Me.Line51, Me.Line55, Me.Label47, Me.Label20, Me.Label116, Me.Label117, Me.Line57, Me.Label64, Me.Line61, Me.Label107, Me.Label106, Me.Label105, Me.Label88, Me.Label95, Me.Label84, Me.Label87, Me.Label86, Me.Label71, Me.Label72, Me.Label70, Me.Label69, Me.Label73, Me.Label52, Me.Label53, Me.Label54, Me.Label55, Me.txt主たる傷病名, Me.Label48, Me.Label17, Me.Label42, Me.Label43, Me.Label36, Me.Label31, Me.Line34, Me.Shape1, Me.Label24, Me.Shape31, Me.Label7, Me.Label8, Me.txt保険_種類, Me.Label1, Me.Label2, Me.Label3, Me.Label14, Me.Label15, Me.Line3, Me.lbl請求対象年月, Me.Line4, Me.Label23, Me.Label25, Me.txt被保険者証_記号番号, Me.txt訪問看護ステーションの住所及び名称, Me.Label6, Me.Label9, Me.Label10, Me.Label11, Me.txt都道府県番号, Me.txtステーションコード, Me.txt氏名, Me.Label13, Me.Label18, Me.Label19, Me.Label26, Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.Label32, Me.txt生年月日, Me.Label33, Me.TextBox19, Me.Label34, Me.Label35, Me.Label37, Me.Label38, Me.Label39, Me.Label40, Me.txt公費負担者番号_1, Me.txt公費負担者番号_2, Me.Label16, Me.txt公費負担医療受給者番号_2, Me.txt公費負担医療受給者番号_1, Me.TextBox27, Me.Label41, Me.Line1, Me.Line2, Me.Line5, Me.Line6, Me.Line7, Me.Line8, Me.Line9, Me.Line10, Me.Line11, Me.Line12, Me.Line13, Me.txt保険_単独併用, Me.txt保険_本人家族, Me.Line15, Me.Line17, Me.Line18, Me.Line19, Me.Line20, Me.Line21, Me.Line22, Me.Line23, Me.Line24, Me.Line25, Me.Line26, Me.txt保険者番号, Me.Line28, Me.Line29, Me.Line27, Me.Line30, Me.Line31, Me.Line32, Me.txt訪問した住所, Me.Line33, Me.Line35, Me.Line36, Me.Line37, Me.Line38, Me.txt特記, Me.circle職務上の理由_1, Me.circle職務上の理由_2, Me.circle職務上の理由_3, Me.circle性別_男, Me.circle性別_女, Me.circle生年月日_明治, Me.circle生年月日_大正, Me.circle生年月日_昭和, Me.circle生年月日_平成, Me.circle給付_10割, Me.circle給付_9割, Me.circle給付_8割, Me.circle給付_7割, Me.txt給付割合_その他, Me.Line14, Me.Line16, Me.Line39, Me.Line40, Me.Line41, Me.Label4, Me.Line42, Me.Line43, Me.Line44, Me.Label5, Me.Label12, Me.Line45, Me.Line46, Me.Line47, Me.Line48, Me.Line49, Me.Line50, Me.Label44, Me.Line53, Me.Line54, Me.Label45, Me.Label46, Me.circle疾病の有無_1, Me.Label49, Me.Label50, Me.circle疾病の有無_2, Me.circle疾病の有無_3, Me.Label51, Me.txt心身の状態, Me.Line56, Me.Line52, Me.Line58, Me.Label56, Me.txt指示期間, Me.txt特別指示期間, Me.txt精神特別指示期間, Me.Label57, Me.Label58, Me.Label59, Me.Label60, Me.Label61, Me.Label62, Me.Label63, Me.circle訪問終了の状況_1, Me.circle訪問終了の状況_2, Me.circle訪問終了の状況_3, Me.circle訪問終了の状況_4, Me.circle訪問終了の状況_5, Me.txt訪問終了の状況_その他, Me.Label65, Me.Label66, Me.Line59, Me.Label67, Me.Label68, Me.txt訪問開始年月日, Me.txt訪問終了年月日時刻, Me.txt死亡の状況_年月日時刻, Me.txt主治医の属する医療機関の名称, Me.txt主治医の氏名, Me.txt精神指示期間, Me.circle死亡の状況_1, Me.circle死亡の状況_2, Me.circle死亡の状況_3, Me.Label74, Me.txt死亡の状況_場所_その他, Me.Label75, Me.circle死亡の状況_4, Me.circle死亡の状況_5, Me.Line60, Me.Label76, Me.Line62, Me.Label77, Me.Line64, Me.Label78, Me.Label79, Me.Label80, Me.Label81, Me.Label82, Me.txt情報提供療養費, Me.Line66, Me.Line67, Me.txt主治医への直近報告年月日, Me.Label83, Me.Line69, Me.Line70, Me.Line71, Me.Line73, Me.LineUnder, Me.txt提供した情報の概要, Me.txt情報提供先の市区町村等の名称, Me.txtターミナルケア療養費, Me.Line74, Me.Line75, Me.txt実日数_保険, Me.txt実日数_公費1, Me.txt実日数_公費2, Me.Label89, Me.Label90, Me.Label91, Me.Label92, Me.Label93, Me.Label94, Me.Label96, Me.Label97, Me.Label98, Me.Line76, Me.Label99, Me.Line77, Me.Label100, Me.Label101, Me.Label102, Me.Label103, Me.Label104, Me.Line78, Me.Line63, Me.Line65, Me.Label108, Me.txt特記事項, Me.Line68, Me.txt合計_請求_保険, Me.txt合計_請求_公費1, Me.txt合計_請求_公費2, Me.txt負担金額_公費1, Me.txt負担金額_公費2, Me.Line79, Me.txt基本療養費ⅠおよびⅡ, Me.Line80, Me.Label109, Me.txt精神療養費Ⅰ及びⅢ, Me.Label110, Me.Label111, Me.Label112, Me.Label113, Me.txt基本療養費Ⅲ, Me.txt管理療養費, Me.txt精神療養費Ⅳ, Me.Label114, Me.txt精神療養費Ⅱ, Me.Label115, Me.txt備考, Me.SubReport1, Me.circle給付割合_その他, Me.circle人工呼吸器, Me.Label21, Me.circle気管カニューレ, Me.Label22, Me.circle褥瘡, Me.txt負担金額_保険, Me.Label118, Me.txt負担金額_減額_値, Me.circle負担金額_減額_単位_割, Me.circle負担金額_減額_単位_円, Me.circle負担金額_減額_状態_免除, Me.circle負担金額_減額_状態_支払猶予, Me.circle24時間_対応, Me.circle24時間_連絡, Me.Label119, Me.Label120, Me.Label121})
        Me.Detail.Height = 10.875!
        Me.Detail.Name = "Detail"
        '
        'Label85
        '
        Me.Label85.Height = 0.2480316!
        Me.Label85.HyperLink = Nothing
        Me.Label85.Left = 0.1925197!
        Me.Label85.Name = "Label85"
        Me.Label85.Style = "font-size: 6pt; text-align: center; vertical-align: middle; ddo-font-vertical: t"& _
            "rue"
        Me.Label85.Text = "保険"
        Me.Label85.Top = 10.15!
        Me.Label85.Width = 0.1181102!
        '
        'Line72
        '
        Me.Line72.Height = 0.7086601!
        Me.Line72.Left = 0.1822835!
        Me.Line72.LineWeight = 1.0!
        Me.Line72.Name = "Line72"
        Me.Line72.Top = 10.12402!
        Me.Line72.Width = 0.0!
        Me.Line72.X1 = 0.1822835!
        Me.Line72.X2 = 0.1822835!
        Me.Line72.Y1 = 10.12402!
        Me.Line72.Y2 = 10.83268!
        '
        'Line81
        '
        Me.Line81.Height = 9.536743E-07!
        Me.Line81.Left = 0.2547249!
        Me.Line81.LineWeight = 1.0!
        Me.Line81.Name = "Line81"
        Me.Line81.Top = 2.871654!
        Me.Line81.Width = 3.178346!
        Me.Line81.X1 = 3.433071!
        Me.Line81.X2 = 0.2547249!
        Me.Line81.Y1 = 2.871654!
        Me.Line81.Y2 = 2.871655!
        '
        'Line51
        '
        Me.Line51.Height = 9.536743E-07!
        Me.Line51.Left = 0.2547247!
        Me.Line51.LineWeight = 1.0!
        Me.Line51.Name = "Line51"
        Me.Line51.Top = 2.794488!
        Me.Line51.Width = 3.178346!
        Me.Line51.X1 = 3.433071!
        Me.Line51.X2 = 0.2547247!
        Me.Line51.Y1 = 2.794488!
        Me.Line51.Y2 = 2.794489!
        '
        'Line55
        '
        Me.Line55.Height = 0!
        Me.Line55.Left = 0.07440946!
        Me.Line55.LineWeight = 1.0!
        Me.Line55.Name = "Line55"
        Me.Line55.Top = 2.952756!
        Me.Line55.Width = 6.826773!
        Me.Line55.X1 = 6.901182!
        Me.Line55.X2 = 0.07440946!
        Me.Line55.Y1 = 2.952756!
        Me.Line55.Y2 = 2.952756!
        '
        'Label47
        '
        Me.Label47.Height = 0.08543291!
        Me.Label47.HyperLink = Nothing
        Me.Label47.Left = 0.3094488!
        Me.Label47.Name = "Label47"
        Me.Label47.Style = "font-size: 5.25pt; text-align: left"
        Me.Label47.Text = "基準告示第２の１に規定する疾病等の有無"
        Me.Label47.Top = 2.794488!
        Me.Label47.Width = 1.511811!
        '
        'Label20
        '
        Me.Label20.Height = 0.09842521!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 0.4681102!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "font-size: 5.25pt"
        Me.Label20.Text = "1　人工呼吸器使用の状態"
        Me.Label20.Top = 2.874803!
        Me.Label20.Width = 0.861811!
        '
        'Label116
        '
        Me.Label116.Height = 0.1114172!
        Me.Label116.HyperLink = Nothing
        Me.Label116.Left = 4.511024!
        Me.Label116.Name = "Label116"
        Me.Label116.Style = "font-size: 5pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.Label116.Text = "※公費負担金額"
        Me.Label116.Top = 10.44095!
        Me.Label116.Width = 0.6370078!
        '
        'Label117
        '
        Me.Label117.Height = 0.1114172!
        Me.Label117.HyperLink = Nothing
        Me.Label117.Left = 4.511024!
        Me.Label117.Name = "Label117"
        Me.Label117.Style = "font-size: 5pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.Label117.Text = "※公費負担金額"
        Me.Label117.Top = 10.63976!
        Me.Label117.Width = 0.6370078!
        '
        'Line57
        '
        Me.Line57.Height = 0.007481098!
        Me.Line57.Left = 0.2547244!
        Me.Line57.LineWeight = 1.0!
        Me.Line57.Name = "Line57"
        Me.Line57.Top = 3.149606!
        Me.Line57.Width = 3.178348!
        Me.Line57.X1 = 3.433072!
        Me.Line57.X2 = 0.2547244!
        Me.Line57.Y1 = 3.149606!
        Me.Line57.Y2 = 3.157087!
        '
        'Label64
        '
        Me.Label64.Height = 0.09842521!
        Me.Label64.HyperLink = Nothing
        Me.Label64.Left = 3.963386!
        Me.Label64.Name = "Label64"
        Me.Label64.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt"
        Me.Label64.Text = "５　その他"
        Me.Label64.Top = 2.547244!
        Me.Label64.Width = 0.4118113!
        '
        'Line61
        '
        Me.Line61.Height = 0!
        Me.Line61.Left = 0.06417391!
        Me.Line61.LineWeight = 1.0!
        Me.Line61.Name = "Line61"
        Me.Line61.Top = 8.267717!
        Me.Line61.Width = 3.368897!
        Me.Line61.X1 = 3.433071!
        Me.Line61.X2 = 0.06417391!
        Me.Line61.Y1 = 8.267717!
        Me.Line61.Y2 = 8.267717!
        '
        'Label107
        '
        Me.Label107.Height = 5.650001!
        Me.Label107.HyperLink = Nothing
        Me.Label107.Left = 3.455906!
        Me.Label107.Name = "Label107"
        Me.Label107.Style = "font-size: 6pt; text-align: center; vertical-align: middle; ddo-font-vertical: t"& _
            "rue"
        Me.Label107.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "精" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "神" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "基" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "本" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "療" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "養" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "費"
        Me.Label107.Top = 3.379134!
        Me.Label107.Width = 0.1700787!
        '
        'Label106
        '
        Me.Label106.Height = 0.1114172!
        Me.Label106.HyperLink = Nothing
        Me.Label106.Left = 5.597638!
        Me.Label106.Name = "Label106"
        Me.Label106.Style = "font-size: 6pt; text-align: left; vertical-align: middle"
        Me.Label106.Text = "※高額療養費"
        Me.Label106.Top = 10.13976!
        Me.Label106.Width = 0.5838586!
        '
        'Label105
        '
        Me.Label105.Height = 0.1114172!
        Me.Label105.HyperLink = Nothing
        Me.Label105.Left = 5.597638!
        Me.Label105.Name = "Label105"
        Me.Label105.Style = "font-size: 6pt; text-align: left; vertical-align: middle"
        Me.Label105.Text = "備考"
        Me.Label105.Top = 10.45118!
        Me.Label105.Width = 0.2925197!
        '
        'Label88
        '
        Me.Label88.Height = 0.1114172!
        Me.Label88.HyperLink = Nothing
        Me.Label88.Left = 0.688189!
        Me.Label88.Name = "Label88"
        Me.Label88.Style = "font-size: 6pt; text-align: left; vertical-align: middle"
        Me.Label88.Text = "請　　　　求"
        Me.Label88.Top = 10.12953!
        Me.Label88.Width = 0.4208661!
        '
        'Label95
        '
        Me.Label95.Height = 0.1114172!
        Me.Label95.HyperLink = Nothing
        Me.Label95.Left = 2.238976!
        Me.Label95.Name = "Label95"
        Me.Label95.Style = "font-size: 6pt; text-align: left; vertical-align: middle"
        Me.Label95.Text = "決　　　定"
        Me.Label95.Top = 10.12953!
        Me.Label95.Width = 0.4208661!
        '
        'Label84
        '
        Me.Label84.Height = 0.3937006!
        Me.Label84.HyperLink = Nothing
        Me.Label84.Left = 0.06417324!
        Me.Label84.Name = "Label84"
        Me.Label84.Style = "font-size: 6pt; text-align: center; vertical-align: middle; ddo-font-vertical: t"& _
            "rue"
        Me.Label84.Text = "合" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "計"
        Me.Label84.Top = 10.30354!
        Me.Label84.Width = 0.1181102!
        '
        'Label87
        '
        Me.Label87.Height = 0.1551183!
        Me.Label87.HyperLink = Nothing
        Me.Label87.Left = 0.1877953!
        Me.Label87.Name = "Label87"
        Me.Label87.Style = "font-size: 6pt; text-align: center; vertical-align: middle; ddo-font-vertical: n"& _
            "one"
        Me.Label87.Text = "②"
        Me.Label87.Top = 10.65709!
        Me.Label87.Width = 0.1181102!
        '
        'Label86
        '
        Me.Label86.Height = 0.1866139!
        Me.Label86.HyperLink = Nothing
        Me.Label86.Left = 0.1874016!
        Me.Label86.Name = "Label86"
        Me.Label86.Style = "font-size: 6pt; text-align: center; vertical-align: middle; ddo-font-vertical: n"& _
            "one"
        Me.Label86.Text = "①"
        Me.Label86.Top = 10.44921!
        Me.Label86.Width = 0.1181102!
        '
        'Label71
        '
        Me.Label71.Height = 0.09842521!
        Me.Label71.HyperLink = Nothing
        Me.Label71.Left = 5.029528!
        Me.Label71.Name = "Label71"
        Me.Label71.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt"
        Me.Label71.Text = "３　病院"
        Me.Label71.Top = 2.811418!
        Me.Label71.Width = 0.3606299!
        '
        'Label72
        '
        Me.Label72.Height = 0.09842521!
        Me.Label72.HyperLink = Nothing
        Me.Label72.Left = 5.400393!
        Me.Label72.Name = "Label72"
        Me.Label72.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt"
        Me.Label72.Text = "４　診療所"
        Me.Label72.Top = 2.811418!
        Me.Label72.Width = 0.4118112!
        '
        'Label70
        '
        Me.Label70.Height = 0.09842521!
        Me.Label70.HyperLink = Nothing
        Me.Label70.Left = 4.667324!
        Me.Label70.Name = "Label70"
        Me.Label70.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt"
        Me.Label70.Text = "２　施設"
        Me.Label70.Top = 2.811418!
        Me.Label70.Width = 0.3606299!
        '
        'Label69
        '
        Me.Label69.Height = 0.09842521!
        Me.Label69.HyperLink = Nothing
        Me.Label69.Left = 4.309843!
        Me.Label69.Name = "Label69"
        Me.Label69.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt"
        Me.Label69.Text = "１　自宅"
        Me.Label69.Top = 2.811418!
        Me.Label69.Width = 0.3401574!
        '
        'Label73
        '
        Me.Label73.Height = 0.09842521!
        Me.Label73.HyperLink = Nothing
        Me.Label73.Left = 5.811025!
        Me.Label73.Name = "Label73"
        Me.Label73.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt"
        Me.Label73.Text = "５　その他"
        Me.Label73.Top = 2.811418!
        Me.Label73.Width = 0.4118112!
        '
        'Label52
        '
        Me.Label52.Height = 0.08543312!
        Me.Label52.HyperLink = Nothing
        Me.Label52.Left = 0.2929134!
        Me.Label52.Name = "Label52"
        Me.Label52.Style = "font-size: 5.25pt; text-align: left"
        Me.Label52.Text = "指示期間"
        Me.Label52.Top = 2.962992!
        Me.Label52.Width = 0.7444882!
        '
        'Label53
        '
        Me.Label53.Height = 0.08503966!
        Me.Label53.HyperLink = Nothing
        Me.Label53.Left = 0.2929134!
        Me.Label53.Name = "Label53"
        Me.Label53.Style = "font-size: 5.25pt; text-align: left"
        Me.Label53.Text = "（特別指示期間）"
        Me.Label53.Top = 3.064567!
        Me.Label53.Width = 0.5397638!
        '
        'Label54
        '
        Me.Label54.Height = 0.1055119!
        Me.Label54.HyperLink = Nothing
        Me.Label54.Left = 0.2929134!
        Me.Label54.Name = "Label54"
        Me.Label54.Style = "font-size: 5.25pt; text-align: left; vertical-align: middle"
        Me.Label54.Text = "精神指示期間"
        Me.Label54.Top = 3.159843!
        Me.Label54.Width = 0.7547245!
        '
        'Label55
        '
        Me.Label55.Height = 0.09685042!
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub
End Class
