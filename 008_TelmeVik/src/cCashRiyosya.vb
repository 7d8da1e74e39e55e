''' <summary>
''' 008's client cache entry: the viewer's client record with its certificates as 008's cCashHokensyo,
''' and what 008's cache manager loads besides (medical-insurance certificates and subsidies, plan and
''' result states, the care manager's number, the latest home medical-management documents).
''' </summary>
Public Class cCashRiyosya
    Inherits _請求viewer.cCashRiyosya

    ''' <summary>Medical-insurance certificates (M_利用者情報_被保険者証_医療), newest start first.</summary>
    Public hokensyoData_Iryo As New List(Of cデータ_利用者_医療保険_被保)
    ''' <summary>Medical subsidies (M_利用者情報_公費_医療), in order of start.</summary>
    Public 医療公費 As New List(Of cデータ_利用者_医療保険_公費)
    Public TantosyaSenmoninNo As String = ""
    Public 居宅療養計画書_最終更新日 As Date
    Public 居宅療養計画書_提供書到着 As String = ""
    Public 療養管理_在宅医療計画書_最終更新日 As Date
    Public 療養管理_支援向け診療情報提供書_最終更新日 As Date

    ' Contact data of M_利用者_個人 the viewer does not read (read by LoadData_Ado).
    Public FAX, EMail, 備考, 請求書_送付先, Syujii_FAX, Renraku1_FAX, Renraku1_EMail, Renraku2_FAX, Renraku2_EMail, Renraku2_TEL_Keitai As String
    Public Renraku3_Simei, Renraku3_Kankei, Renraku3_YubinNo, Renraku3_Jusyo, Renraku3_JusyoKen, Renraku3_JusyoSiku, Renraku3_JusyoSonota1, Renraku3_JusyoSonota2 As String
    Public Renraku3_TEL, Renraku3_TEL_Keitai, Renraku3_FAX, Renraku3_EMail As String
    Public 医療情報3_郵便番号, 医療情報3_TEL, 医療情報3_FAX, 医療情報3_住所_その他2, 薬局_郵便番号, 薬局_TEL, 薬局_FAX As String
    Public Is独居高齢者, Is中山間地域に居住 As Boolean
    Public 制度改正直前の短期入所利用_日数 As Integer
    ''' <summary>The kinds marked in the client's 種類NN_* columns (slot 0: 種類00_自社提供なし).</summary>
    Public 対象_サービス種類(99) As Boolean
    ''' <summary>Whether the client's latest result month is marked 請求外.</summary>
    Public Is請求対象外 As Boolean
    ''' <summary>Set by the list print from the certificate before the month's one.</summary>
    Public 直前の要介護度 As String = ""

    ' The latest document of each kind: its date, number and count, as M_利用者_個人 keeps them.
    Public A_認定調査_最新作成日, A_簡易アセスメント_最新作成日, A_ガイドライン_最新作成日, A_ガイドライン_認定調査実施日, A_包括的自立支援プログラム_最終更新日 As Date
    Public A_認定調査_最新作成番号, A_簡易アセスメント_最新作成番号, A_ガイドライン_最新作成番号, A_ガイドライン_認定調査作成番号, A_包括的自立支援プログラム_最新作成番号 As Integer
    Public K_基本調査票_最新作成日, K_サービス計画書_最新作成日, K_予防S計画書_最新作成日, K_訪問介護計画書_最新作成日, K_訪問看護計画書_最新作成日, K_通所介護計画書_最新作成日 As Date
    Public K_基本調査票_最新作成番号, K_サービス計画書_最新作成番号, K_予防S計画書_最新作成番号, K_訪問介護計画書_最新作成番号, K_訪問看護計画書_最新作成番号, K_通所介護計画書_最新作成番号 As Integer
    Public K_会議要点_最新作成日, K_照会内容_最新作成日, K_モニタリング_最新作成日, K_利用申し込み_最新作成日, K_経過記録_最新作成日, K_注意事項_最新作成日, K_提供_経過記録_最新作成日, K_居住_経過記録_最新作成日 As Date
    Public K_会議要点_回数, K_照会内容_回数, K_モニタリング_回数, K_利用申し込み_回数, K_経過記録_回数, K_注意事項_回数, K_提供_経過記録_回数, K_居住_経過記録_回数 As Integer
    Public リハビリ計画_最終更新日, 主治医意見書_最新作成日 As Date
    Public リハビリ計画_最新作成番号, 主治医意見書_最新作成番号 As Integer
    ' The latest document of each kind kept in its own table (read by LoadData_提供書類; the day-rehab plan's from the client row, as its basic info writes it).
    Public K_通所リハビリ計画書_最新作成日, K_福祉用具貸与計画書_最新作成日, K_訪問看護計画書Renew_最新作成日, K_訪問看護情報提供書_最新作成日 As Date
    Public K_訪問看護報告書_最新作成日, K_訪問看護記録書Ⅰ_最新作成日, K_訪問看護記録書Ⅱ_最新作成日, K_訪問看護指示書_最新作成日 As Date
    Public K_通所リハビリ計画書_最新作成番号, K_福祉用具貸与計画書_最新作成番号, K_訪問看護計画書Renew_登録数, K_訪問看護情報提供書_登録数 As Integer
    Public K_訪問看護報告書_登録数, K_訪問看護記録書Ⅰ_登録数, K_訪問看護記録書Ⅱ_登録数, K_訪問看護指示書_登録数 As Integer

    ''' <summary>The viewer's read of the M_利用者_個人 row, then the columns 008 shows besides.</summary>
    Public Shadows Sub LoadData_Ado(ByVal a As cAdo)
        MyBase.LoadData_Ado(a)
        FAX = a.GetString("FAX番号") : EMail = a.GetString("Email") : 備考 = a.GetString("備考") : 請求書_送付先 = a.GetString("請求書住所区分")
        Syujii_FAX = a.GetString("主治医_FAX")
        Renraku1_FAX = a.GetString("連絡先1_FAX") : Renraku1_EMail = a.GetString("連絡先1_EMail")
        Renraku2_FAX = a.GetString("連絡先2_FAX") : Renraku2_EMail = a.GetString("連絡先2_EMail") : Renraku2_TEL_Keitai = a.GetString("連絡先2_携帯")
        Renraku3_Simei = a.GetString("連絡先3_氏名") : Renraku3_Kankei = a.GetString("連絡先3_関係") : Renraku3_YubinNo = a.GetString("連絡先3_郵便番号")
        Renraku3_JusyoKen = a.GetString("連絡先3_都道府県") : Renraku3_JusyoSiku = a.GetString("連絡先3_市区町村")
        Renraku3_JusyoSonota1 = a.GetString("連絡先3_住所") : Renraku3_JusyoSonota2 = a.GetString("連絡先3_住所2")
        Renraku3_Jusyo = Renraku3_JusyoKen & Renraku3_JusyoSiku & Renraku3_JusyoSonota1 & Renraku3_JusyoSonota2
        Renraku3_TEL = a.GetString("連絡先3_TEL") : Renraku3_TEL_Keitai = a.GetString("連絡先3_携帯") : Renraku3_FAX = a.GetString("連絡先3_FAX") : Renraku3_EMail = a.GetString("連絡先3_EMail")
        医療情報3_郵便番号 = a.GetString("医療情報3_郵便番号") : 医療情報3_TEL = a.GetString("医療情報3_TEL") : 医療情報3_FAX = a.GetString("医療情報3_FAX") : 医療情報3_住所_その他2 = a.GetString("医療情報3_住所2")
        薬局_郵便番号 = a.GetString("薬局_郵便番号") : 薬局_TEL = a.GetString("薬局_TEL") : 薬局_FAX = a.GetString("薬局_FAX")
        Is独居高齢者 = a.GetBoolean("独居高齢者") : Is中山間地域に居住 = a.GetBoolean("中山間地域に居住")
        制度改正直前の短期入所利用_日数 = mAdo.Null2Int(a.GetInt("制度改正直前の短期入所利用_日数"))
        For Each 列 As String In {"種類00_自社提供なし", "種類11_訪問介護", "種類12_訪問入浴", "種類13_訪問看護", "種類14_訪問リハ", "種類15_通所介護", "種類16_通所リハ", "種類17_用具貸与",
                "種類21_短期生活", "種類22_短期老健", "種類23_短期医療", "種類31_療養指導", "種類32_痴呆共同", "種類33_特定施設", "種類43_サービス計画", "種類51_老人福祉施設",
                "種類52_老人保健施設", "種類53_療養医療施設", "種類71_地域密着夜間対応訪問介護", "種類72_地域密着通所介護"}
            対象_サービス種類(CInt(Mid(列, 3, 2))) = a.GetString(列) <> ""
        Next
        A_認定調査_最新作成日 = a.GetDate("認定調査_最新作成日") : A_認定調査_最新作成番号 = a.GetInt("認定調査_最新作成番号")
        A_簡易アセスメント_最新作成日 = a.GetDate("簡易アセスメント_最新作成日") : A_簡易アセスメント_最新作成番号 = a.GetInt("簡易アセスメント_最新作成番号")
        A_ガイドライン_最新作成日 = a.GetDate("ガイドライン_最新作成日") : A_ガイドライン_最新作成番号 = a.GetInt("ガイドライン_最新作成番号")
        A_ガイドライン_認定調査実施日 = a.GetDate("ガイドライン_認定調査実施日") : A_ガイドライン_認定調査作成番号 = a.GetInt("ガイドライン_認定調査作成番号")
        A_包括的自立支援プログラム_最終更新日 = a.GetDate("包括的自立支援プログラム_最終更新日") : A_包括的自立支援プログラム_最新作成番号 = a.GetInt("包括的自立支援プログラム_最新作成番号")
        K_基本調査票_最新作成日 = a.GetDate("基本調査票_最終更新日") : K_基本調査票_最新作成番号 = a.GetInt("基本調査票_最新作成番号")
        K_サービス計画書_最新作成日 = a.GetDate("サービス計画書_最新作成日") : K_サービス計画書_最新作成番号 = a.GetInt("サービス計画書_最新作成番号")
        K_予防S計画書_最新作成日 = a.GetDate("サービス計画書_予防_作成日") : K_予防S計画書_最新作成番号 = a.GetInt("サービス計画書_予防_作成番号")
        K_訪問介護計画書_最新作成日 = a.GetDate("訪問介護計画書_最終更新日") : K_訪問介護計画書_最新作成番号 = a.GetInt("訪問介護計画書_最新作成番号")
        K_訪問看護計画書_最新作成日 = a.GetDate("訪問看護計画書_最終更新日") : K_訪問看護計画書_最新作成番号 = a.GetInt("訪問看護計画書_最新作成番号")
        K_通所介護計画書_最新作成日 = a.GetDate("通所介護計画書_最終更新日") : K_通所介護計画書_最新作成番号 = a.GetInt("通所介護計画書_最新作成番号")
        K_通所リハビリ計画書_最新作成日 = a.GetDate("通所リハビリ計画書_最終更新日") : K_通所リハビリ計画書_最新作成番号 = a.GetInt("通所リハビリ計画書_最新作成番号")
        K_会議要点_最新作成日 = a.GetDate("会議要点_最新作成日") : K_会議要点_回数 = a.GetInt("会議要点_回数")
        K_照会内容_最新作成日 = a.GetDate("照会内容_最新作成日") : K_照会内容_回数 = a.GetInt("照会内容_回数")
        K_モニタリング_最新作成日 = a.GetDate("サービス計画書_モニタリング_最終更新日") : K_モニタリング_回数 = a.GetInt("サービス計画書_モニタリング_回数")
        K_利用申し込み_最新作成日 = a.GetDate("利用申し込み_最新作成日") : K_利用申し込み_回数 = a.GetInt("利用申し込み_回数")
        K_経過記録_最新作成日 = a.GetDate("サービス計画書_支援経過_最終更新日") : K_経過記録_回数 = a.GetInt("サービス計画書_支援経過_回数")
        K_注意事項_最新作成日 = a.GetDate("注意事項_最新作成日") : K_注意事項_回数 = a.GetInt("注意事項_回数")
        K_提供_経過記録_最新作成日 = a.GetDate("提供_支援経過_最終更新日") : K_提供_経過記録_回数 = a.GetInt("提供_支援経過_回数")
        K_居住_経過記録_最新作成日 = a.GetDate("居住_経過記録_最新作成日") : K_居住_経過記録_回数 = a.GetInt("居住_経過記録_回数")
        リハビリ計画_最終更新日 = a.GetDate("リハビリ計画_最終更新日") : リハビリ計画_最新作成番号 = a.GetInt("リハビリ計画_最新作成番号")
        主治医意見書_最新作成日 = a.GetDate("主治医意見書_最新作成日") : 主治医意見書_最新作成番号 = a.GetInt("主治医意見書_最新作成番号")
    End Sub

    ''' <summary>
    ''' The payment method for the month as cV4_データ_売掛入金.en支払い方法's name; auto-debit only when the
    ''' month lies in the client's transfer period (an empty end runs on), else ""; "" for none.
    ''' </summary>
    Public Function _p支払い方法(ByVal yyyymm As Integer) As String
        If InStr(支払方法, "引落") > 0 Then
            If fc.d日付関係.西暦YM_Int(口座振替_開始日) <= yyyymm AndAlso (mAdo.isNullDate(口座振替_終了日) OrElse yyyymm <= fc.d日付関係.西暦YM_Int(口座振替_終了日)) Then
                Return cV4_データ_売掛入金.en支払い方法.口座自動引落.ToString
            End If
            Return ""
        End If
        If InStr(支払方法, "集金") > 0 Then Return cV4_データ_売掛入金.en支払い方法.現金集金.ToString
        If InStr(支払方法, "振込") > 0 Then Return cV4_データ_売掛入金.en支払い方法.指定口座振込.ToString
        If InStr(支払方法, "他") > 0 Then Return cV4_データ_売掛入金.en支払い方法.その他.ToString
        Return ""
    End Function

    ' The certificate in force in the system's current month.
    Public ReadOnly Property システム当月_HihoHokensyaNo As String
        Get
            Return GetHokensyoInf(fc.d日付関係.当日).HokensyaNo
        End Get
    End Property
    Public ReadOnly Property システム当月_HihoHihoNo As String
        Get
            Return GetHokensyoInf(fc.d日付関係.当日).HihoNo
        End Get
    End Property
    Public ReadOnly Property システム当月_HihoYokaigodo As String
        Get
            Return GetHokensyoInf(fc.d日付関係.当日).Yokaigodo
        End Get
    End Property
    Public ReadOnly Property システム当月_HihoKaisiBi As Date
        Get
            Return GetHokensyoInf(fc.d日付関係.当日).kaisiBi
        End Get
    End Property
    Public ReadOnly Property システム当月_HihoSyuryoBi As Date
        Get
            Return GetHokensyoInf(fc.d日付関係.当日).syuryoBi
        End Get
    End Property
    Public ReadOnly Property システム当月_HihoJigyosyo43 As String
        Get
            Return GetHokensyoInf(fc.d日付関係.当日).SiteiJigyosyoNo43_Jno
        End Get
    End Property

    ''' <summary>The certificates as loaded (slot 0 the placeholder), as 008's type.</summary>
    Public Shadows ReadOnly Property hokensyoData() As cCashHokensyo()
        Get
            If MyBase.hokensyoData Is Nothing Then Return New cCashHokensyo() {}
            Return Array.ConvertAll(MyBase.hokensyoData, Function(h) DirectCast(h, cCashHokensyo))
        End Get
    End Property

    ''' <summary>As the viewer's, with an entry of 008's type, so the certificate array holds only those.</summary>
    Public Overrides Function AddHokensyoInf() As _請求viewer.cCashHokensyo
        Dim cnt As Integer = UBound(MyBase.hokensyoData) + 1
        ReDim Preserve MyBase.hokensyoData(cnt)
        MyBase.hokensyoData(cnt) = New cCashHokensyo
        Return MyBase.hokensyoData(cnt)
    End Function

    Public Shadows Function GetHokensyoInf(ByVal siteiBi As Date, ByVal isDay As Boolean, ByVal 空文字 As String) As cCashHokensyo
        Return GetHokensyoInf(siteiBi, isDay)
    End Function

    ''' <summary>
    ''' The viewer's pick of the certificate valid at the date, as 008's type, with 008's own fields
    ''' (更新キー, 認知症, the other insurer's period) of the certificate it was taken from.
    ''' </summary>
    Public Shadows Function GetHokensyoInf(Optional ByVal siteiBi As Date = Nothing, Optional ByVal isDay As Boolean = False) As cCashHokensyo
        Dim h As cCashHokensyo = cCashHokensyo.From(MyBase.GetHokensyoInf(siteiBi, isDay))
        For Each s As cCashHokensyo In hokensyoData
            If s IsNot Nothing AndAlso s.kaisiBi(True) = h.kaisiBi(True) AndAlso s.syuryoBi(True) = h.syuryoBi(True) AndAlso s.HokensyaNo = h.HokensyaNo AndAlso s.HihoNo = h.HihoNo AndAlso s.Yokaigodo = h.Yokaigodo Then
                h.更新キー = s.更新キー
                h.認知症 = s.認知症
                h.保険者番号が異なるときの_認定の有効期間_開始日 = s.保険者番号が異なるときの_認定の有効期間_開始日
                h.保険者番号が異なるときの_認定の有効期間_終了日 = s.保険者番号が異なるときの_認定の有効期間_終了日
                Exit For
            End If
        Next
        Return h
    End Function

    ''' <summary>The viewer's certificate load, then 008's own columns of each certificate it kept.</summary>
    Public Shared Shadows Function LoadData_Hiho(ByVal adoObj As cAdo, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya) As Integer
        Dim rc As Integer = _請求viewer.cCashRiyosya.LoadData_Hiho(adoObj, updateRiyosyaIndexList, riyosyaList)
        Dim 証 As New Dictionary(Of String, cCashHokensyo)
        行を読む(adoObj, "", "", "", updateRiyosyaIndexList, riyosyaList,
            Sub(r As cCashRiyosya, ado As cAdo)
                For Each h As cCashHokensyo In r.hokensyoData
                    If h IsNot Nothing AndAlso h.PK_Hokensyo <> "" Then 証(h.PK_Hokensyo) = h
                Next
            End Sub)
        adoObj.GetRs(String.Format("Select * From [M_利用者情報_被保険者証] {0}", mAdo.AdoMakeSqlWhere("", True)))
        Do Until adoObj.EOF
            Dim h As cCashHokensyo = Nothing
            If 証.TryGetValue(adoObj.GetString("PK_被保険者証"), h) Then
                h.更新キー = adoObj.GetString("更新キー")
                h.認知症 = adoObj.GetString("認知症")
                h.保険者番号が異なるときの_認定の有効期間_開始日 = adoObj.GetDate("保険者番号が異なるときの_認定の有効期間_開始日")
                h.保険者番号が異なるときの_認定の有効期間_終了日 = adoObj.GetDate("保険者番号が異なるときの_認定の有効期間_終了日")
            End If
            adoObj.MoveNext()
        Loop
        Return rc
    End Function

    ''' <summary>The medical-insurance certificates in force in the month of the date.</summary>
    Public Function GetHokensyoInf_IryoN(ByVal 日 As Date) As List(Of cデータ_利用者_医療保険_被保)
        Return hokensyoData_Iryo.FindAll(Function(d) 期間内(d.有効期間_開始, d.有効期間_終了, 月初(日), 月末(日)))
    End Function

    ''' <summary>
    ''' The medical-insurance certificate in force at the end of the date's month (at the date itself
    ''' with isDay), the newest one for 2099/12/31; an empty one when there is none.
    ''' </summary>
    Public Function GetHokensyoInf_Iryo(ByVal siteiBi As Date, ByVal isDay As Boolean, ByVal 空文字 As String) As cデータ_利用者_医療保険_被保
        Dim 日 As Date = If(isDay, siteiBi, 月末(siteiBi))
        Dim d As cデータ_利用者_医療保険_被保 = hokensyoData_Iryo.Find(Function(x) siteiBi = #12/31/2099# OrElse 期間内(x.有効期間_開始, x.有効期間_終了, 日, 日))
        Return If(d, New cデータ_利用者_医療保険_被保)
    End Function

    ''' <summary>As GetHokensyoInf_Iryo, for the medical subsidies (the latest-starting one that applies).</summary>
    Public Function GetKohiInf_Iryo(ByVal siteiBi As Date, ByVal isDay As Boolean, ByVal 空文字 As String) As cデータ_利用者_医療保険_公費
        Dim 日 As Date = If(isDay, siteiBi, 月末(siteiBi))
        Dim d As cデータ_利用者_医療保険_公費 = 医療公費.FindLast(Function(x) siteiBi = #12/31/2099# OrElse 期間内(x.有効期間_開始, x.有効期間_終了, 日, 日))
        Return If(d, New cデータ_利用者_医療保険_公費)
    End Function

    ''' <summary>The medical subsidies in force between the two dates (in the month of 開始 when 終了 is empty).</summary>
    Public Function Get医療公費_n件分リスト(ByVal 開始 As Date, ByVal 終了 As Date) As List(Of cデータ_利用者_医療保険_公費)
        If mAdo.isNullDate(終了) Then 開始 = 月初(開始) : 終了 = 月末(開始)
        Return 医療公費.FindAll(Function(d) 期間内(d.有効期間_開始, d.有効期間_終了, 開始, 終了))
    End Function

    ''' <summary>
    ''' The medical subsidies in force between the two dates (in the month of 開始 when 終了 is empty)
    ''' that have not ended before the month 基準年月 (yyyymm; 190001 takes all).
    ''' </summary>
    Public Function GetKohiInf_IryoN(ByVal 開始 As Date, ByVal 終了 As Date, ByVal 基準年月 As Integer) As List(Of cデータ_利用者_医療保険_公費)
        Dim 基準 As New Date(基準年月 \ 100, 基準年月 Mod 100, 1)
        Return Get医療公費_n件分リスト(開始, 終了).FindAll(Function(d) mAdo.isNullDate(d.有効期間_終了) OrElse 基準 <= d.有効期間_終了.Date)
    End Function

    ''' <summary>Whether a medical certificate or subsidy is in force in the date's month (the current month for none).</summary>
    Public Function is医療あり(ByVal 日 As Date) As Boolean
        If mAdo.isNullDate(日) Then 日 = Today
        Return GetHokensyoInf_IryoN(日).Count > 0 OrElse Get医療公費_n件分リスト(日, Nothing).Count > 0
    End Function

    ''' <summary>A period (an empty end runs on) overlaps from..to.</summary>
    Private Shared Function 期間内(ByVal 開始 As Date, ByVal 終了 As Date, ByVal from As Date, ByVal [to] As Date) As Boolean
        Return 開始.Date <= [to].Date AndAlso (mAdo.isNullDate(終了) OrElse from.Date <= 終了.Date)
    End Function

    Private Shared Function 月初(ByVal d As Date) As Date
        Return New Date(d.Year, d.Month, 1)
    End Function

    Private Shared Function 月末(ByVal d As Date) As Date
        Return 月初(d).AddMonths(1).AddDays(-1)
    End Function

    Public Shared Function LoadData_Hiho_Iryo(ByVal adoObj As cAdo, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya) As Integer
        Return 行を読む(adoObj, "M_利用者情報_被保険者証_医療", "", "[有効期間_開始] Desc", updateRiyosyaIndexList, riyosyaList,
            Sub(r As cCashRiyosya, ado As cAdo)
                If ado Is Nothing Then r.hokensyoData_Iryo.Clear() : Return
                Dim d As New cデータ_利用者_医療保険_被保
                d.LoadData_Ado(ado)
                r.hokensyoData_Iryo.Add(d)
            End Sub)
    End Function

    ''' <summary>
    ''' The medical subsidies; DateTime.MinValue takes all, another date those not ended before its month
    ''' (an end before 1900/01/02 is an empty one). Returns the rows read.
    ''' </summary>
    Public Shared Function LoadData_Kohi_Iryo(ByVal adoObj As cAdo, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya, ByVal 対象月 As Date) As Integer
        Dim 条件 As String = ""
        If Not mAdo.isNullDate(対象月) Then
            条件 = "([有効期間_終了] Is Null Or [有効期間_終了] < '1900/01/02' Or [有効期間_終了] >= @月初)"
            adoObj.パラメータ("@月初", 月初(対象月))
        End If
        Return 行を読む(adoObj, "M_利用者情報_公費_医療", 条件, "[有効期間_開始]", updateRiyosyaIndexList, riyosyaList,
            Sub(r As cCashRiyosya, ado As cAdo)
                If ado Is Nothing Then r.医療公費.Clear() : Return
                Dim d As New cデータ_利用者_医療保険_公費
                d.LoadData_Ado(ado)
                r.医療公費.Add(d)
            End Sub)
    End Function

    ''' <summary>The state of the client's latest plan month (planJotai) and latest result month (JissekiJotai, Is請求対象外).</summary>
    Public Shared Function LoadData_プランと実績状態(ByVal adoObj As cAdo, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya) As Integer
        Dim n As Integer = 行を読む(adoObj, "T_予定管理_月単位情報", "", "[ケアプラン_対象年月]", updateRiyosyaIndexList, riyosyaList,
            Sub(r As cCashRiyosya, ado As cAdo) r.planJotai = If(ado Is Nothing, "", ado.GetString("状態")))
        Return n + 行を読む(adoObj, "T_実績管理_月単位情報", "", "[実績_対象年月]", updateRiyosyaIndexList, riyosyaList,
            Sub(r As cCashRiyosya, ado As cAdo)
                r.JissekiJotai = If(ado Is Nothing, "", ado.GetString("実績_状態"))
                r.Is請求対象外 = ado IsNot Nothing AndAlso ado.GetBoolean("請求外フラグ")
            End Sub)
    End Function

    ''' <summary>The care manager's number (介護支援専門員番号 of M_登録情報_職員) of each client's staff member.</summary>
    Public Shared Function LoadData_付帯サービスと担当者情報(ByVal adoObj As cAdo, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya) As Integer
        Dim 番号 As New Dictionary(Of String, String)
        adoObj.GetRs(String.Format("Select [職員コード], [介護支援専門員番号] From [M_登録情報_職員] {0}", mAdo.AdoMakeSqlWhere("", True)))
        Do Until adoObj.EOF
            番号(adoObj.GetString("職員コード")) = adoObj.GetString("介護支援専門員番号")
            adoObj.MoveNext()
        Loop
        Return 行を読む(adoObj, "", "", "", updateRiyosyaIndexList, riyosyaList,
            Sub(r As cCashRiyosya, ado As cAdo)
                If Not 番号.TryGetValue(r.TantosyaId & "", r.TantosyaSenmoninNo) Then r.TantosyaSenmoninNo = ""
            End Sub)
    End Function

    ''' <summary>Last update and 提供書到着 of the client's latest-updated home medical-management plan.</summary>
    Public Shared Function LoadData_居宅療養管理指導計画書(ByVal adoObj As cAdo, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya) As Integer
        Return 行を読む(adoObj, "T_サービス計画_療養管理_薬剤師_計画書_基本情報", "", "[レコード更新情報]", updateRiyosyaIndexList, riyosyaList,
            Sub(r As cCashRiyosya, ado As cAdo)
                r.居宅療養計画書_最終更新日 = If(ado Is Nothing, Nothing, ado.GetDate("レコード更新情報"))
                r.居宅療養計画書_提供書到着 = If(ado Is Nothing, "", ado.GetString("提供書到着"))
            End Sub)
    End Function

    ''' <summary>Last update of the client's home medical-care plans (hospital's).</summary>
    Public Shared Function LoadData_療養管理_在宅医療計画書(ByVal adoObj As cAdo, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya) As Integer
        Return 行を読む(adoObj, "T_サービス計画_療養管理_病院_在宅医療計画書", "", "[レコード更新情報]", updateRiyosyaIndexList, riyosyaList,
            Sub(r As cCashRiyosya, ado As cAdo) r.療養管理_在宅医療計画書_最終更新日 = If(ado Is Nothing, Nothing, ado.GetDate("レコード更新情報")))
    End Function

    ''' <summary>Last update of the client's medical information letters for support.</summary>
    Public Shared Function LoadData_療養管理_支援向け診療情報提供書(ByVal adoObj As cAdo, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya) As Integer
        Return 行を読む(adoObj, "T_サービス計画_療養管理_病院_支援向け診療情報提供書", "", "[レコード更新情報]", updateRiyosyaIndexList, riyosyaList,
            Sub(r As cCashRiyosya, ado As cAdo) r.療養管理_支援向け診療情報提供書_最終更新日 = If(ado Is Nothing, Nothing, ado.GetDate("レコード更新情報")))
    End Function

    ''' <summary>The latest document of each kind kept in its own table, and how many the client has.</summary>
    Public Shared Function LoadData_提供書類(ByVal adoObj As cAdo, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya) As Integer
        Const 提供 As String = "T_サービス計画_提供_"
        Dim n As Integer = 書類を読む(adoObj, 提供 & "福祉用具貸与個別援助計画書", "作成日", "計画書番号", "", updateRiyosyaIndexList, riyosyaList,
            Sub(r, 日, 番号, 数)
                r.K_福祉用具貸与計画書_最新作成日 = 日 : r.K_福祉用具貸与計画書_最新作成番号 = 番号
            End Sub)
        n += 書類を読む(adoObj, 提供 & "訪問看護計画書", "作成日", "計画書番号Renew", "[計画書番号Renew] > 0", updateRiyosyaIndexList, riyosyaList,
            Sub(r, 日, 番号, 数)
                r.K_訪問看護計画書Renew_最新作成日 = 日 : r.K_訪問看護計画書Renew_登録数 = 数
            End Sub)
        n += 書類を読む(adoObj, 提供 & "訪問看護情報提供書", "作成日", "情報提供書番号", "", updateRiyosyaIndexList, riyosyaList,
            Sub(r, 日, 番号, 数)
                r.K_訪問看護情報提供書_最新作成日 = 日 : r.K_訪問看護情報提供書_登録数 = 数
            End Sub)
        n += 書類を読む(adoObj, 提供 & "訪問看護報告書", "作成日", "報告書番号", "", updateRiyosyaIndexList, riyosyaList,
            Sub(r, 日, 番号, 数)
                r.K_訪問看護報告書_最新作成日 = 日 : r.K_訪問看護報告書_登録数 = 数
            End Sub)
        n += 書類を読む(adoObj, 提供 & "訪問看護記録書Ⅰ", "作成日", "記録書Ⅰ番号", "", updateRiyosyaIndexList, riyosyaList,
            Sub(r, 日, 番号, 数)
                r.K_訪問看護記録書Ⅰ_最新作成日 = 日 : r.K_訪問看護記録書Ⅰ_登録数 = 数
            End Sub)
        n += 書類を読む(adoObj, 提供 & "訪問看護記録書Ⅱ", "作成日", "記録書Ⅱ番号", "", updateRiyosyaIndexList, riyosyaList,
            Sub(r, 日, 番号, 数)
                r.K_訪問看護記録書Ⅱ_最新作成日 = 日 : r.K_訪問看護記録書Ⅱ_登録数 = 数
            End Sub)
        Return n + 書類を読む(adoObj, 提供 & "訪問看護指示書", "作成日", "指示書番号", "", updateRiyosyaIndexList, riyosyaList,
            Sub(r, 日, 番号, 数)
                r.K_訪問看護指示書_最新作成日 = 日 : r.K_訪問看護指示書_登録数 = 数
            End Sub)
    End Function

    ''' <summary>
    ''' Hands 置く each listed client's latest row of the table (by date, then number): its date, its
    ''' number and the client's row count; an empty date, 0 and 0 for a client with none.
    ''' </summary>
    Private Shared Function 書類を読む(ByVal adoObj As cAdo, ByVal テーブル As String, ByVal 日付列 As String, ByVal 番号列 As String, ByVal 条件 As String, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya, ByVal 置く As Action(Of cCashRiyosya, Date, Integer, Integer)) As Integer
        Dim 数 As New Dictionary(Of cCashRiyosya, Integer)
        Return 行を読む(adoObj, テーブル, 条件, String.Format("[{0}], [{1}]", 日付列, 番号列), updateRiyosyaIndexList, riyosyaList,
            Sub(r As cCashRiyosya, ado As cAdo)
                If ado Is Nothing Then 数(r) = 0 : 置く(r, Nothing, 0, 0) : Return
                数(r) += 1
                置く(r, ado.GetDate(日付列), ado.GetInt(番号列), 数(r))
            End Sub)
    End Function

    ''' <summary>
    ''' Calls 取る(client, Nothing) for every listed client (all when the index list holds only its
    ''' placeholder slot 0), then, unless テーブル is empty, 取る(client, ado) for each of its rows (in the
    ''' given order, matching 条件 when one is given) that belongs to a listed client. Returns the rows taken.
    ''' </summary>
    Private Shared Function 行を読む(ByVal adoObj As cAdo, ByVal テーブル As String, ByVal 条件 As String, ByVal 並び As String, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya, ByVal 取る As Action(Of cCashRiyosya, cAdo)) As Integer
        Dim 対象 As New Dictionary(Of String, cCashRiyosya)
        Dim 全員 As Boolean = updateRiyosyaIndexList Is Nothing OrElse UBound(updateRiyosyaIndexList) < 1
        For i As Integer = If(全員, 0, 1) To If(全員, UBound(riyosyaList), UBound(updateRiyosyaIndexList))
            Dim r As cCashRiyosya = If(全員, riyosyaList(i), riyosyaList(updateRiyosyaIndexList(i)))
            If r IsNot Nothing AndAlso Not 対象.ContainsKey(r.PK_Key) Then
                対象.Add(r.PK_Key, r)
                取る(r, Nothing)
            End If
        Next
        If テーブル = "" Then Return 0
        Dim n As Integer = 0
        adoObj.GetRs(String.Format("Select * From [{0}] {1} {2} Order By {3}", テーブル, mAdo.AdoMakeSqlWhere("", 条件 = ""), 条件, 並び))
        Do Until adoObj.EOF
            Dim r As cCashRiyosya = Nothing
            If 対象.TryGetValue(adoObj.GetString("FK_利用者"), r) Then
                取る(r, adoObj)
                n += 1
            End If
            adoObj.MoveNext()
        Loop
        Return n
    End Function
End Class
