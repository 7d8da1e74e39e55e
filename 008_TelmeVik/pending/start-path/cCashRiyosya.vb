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

    ''' <summary>The medical subsidies; DateTime.MinValue takes all, another date those not ended before its month.</summary>
    Public Shared Function LoadData_Kohi_Iryo(ByVal adoObj As cAdo, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya, ByVal 対象月 As Date) As Integer
        Dim 条件 As String = ""
        If Not mAdo.isNullDate(対象月) Then 条件 = String.Format("([有効期間_終了] Is Null Or [有効期間_終了] >= '{0}')", 月初(対象月).ToString("yyyy/MM/dd"))
        Return 行を読む(adoObj, "M_利用者情報_公費_医療", 条件, "[有効期間_開始]", updateRiyosyaIndexList, riyosyaList,
            Sub(r As cCashRiyosya, ado As cAdo)
                If ado Is Nothing Then r.医療公費.Clear() : Return
                Dim d As New cデータ_利用者_医療保険_公費
                d.LoadData_Ado(ado)
                r.医療公費.Add(d)
            End Sub)
    End Function

    ''' <summary>The state of the client's latest plan month (planJotai) and latest result month (JissekiJotai).</summary>
    Public Shared Function LoadData_プランと実績状態(ByVal adoObj As cAdo, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya) As Integer
        Dim n As Integer = 行を読む(adoObj, "T_予定管理_月単位情報", "", "[ケアプラン_対象年月]", updateRiyosyaIndexList, riyosyaList,
            Sub(r As cCashRiyosya, ado As cAdo) r.planJotai = If(ado Is Nothing, "", ado.GetString("状態")))
        Return n + 行を読む(adoObj, "T_実績管理_月単位情報", "", "[実績_対象年月]", updateRiyosyaIndexList, riyosyaList,
            Sub(r As cCashRiyosya, ado As cAdo) r.JissekiJotai = If(ado Is Nothing, "", ado.GetString("実績_状態")))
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
