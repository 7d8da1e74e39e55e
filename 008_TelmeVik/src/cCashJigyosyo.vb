''' <summary>
''' 008's cached office: the viewer's office row plus every 詳細_* setting of M_登録情報_サービス事業者,
''' the service areas, and the per-kind settings the billing screens ask for by service kind and
''' month. For the own office of a kind, the month's event (T_実績管理_月単位_加減算情報, through
''' mCashManager) comes before the office's setting where the event table carries that setting.
''' </summary>
Public Class cCashJigyosyo
    Inherits _請求viewer.cCashJigyosyo

    ''' <summary>The service kinds asked for by name.</summary>
    Public Enum en担当サービス
        居宅支援事業所 = 43
    End Enum

    ''' <summary>Every 詳細_* column of the office's row as text, by column name.</summary>
    Private ReadOnly 詳細 As New Dictionary(Of String, String)
    Private ReadOnly 提供地域 As New List(Of String)
    Public 詳細_複合型サービス_事業開始日 As Date

    ''' <summary>The viewer's load, then every 詳細_* column, the service areas and 77's start date.</summary>
    Public Shadows Sub LoadData_Ado(ByVal adoObj As cAdo)
        MyBase.LoadData_Ado(adoObj)
        Dim 列 As New List(Of String)
        If Not adoObj.Is更新モード AndAlso adoObj.dr IsNot Nothing AndAlso Not adoObj.dr.IsClosed Then
            For i As Integer = 0 To adoObj.dr.FieldCount - 1
                列.Add(adoObj.dr.GetName(i))
            Next
        ElseIf adoObj.dset IsNot Nothing AndAlso adoObj.dset.Tables.Count > 0 Then
            For Each c As DataColumn In adoObj.dset.Tables(0).Columns
                列.Add(c.ColumnName)
            Next
        End If
        詳細.Clear()
        For Each c As String In 列
            If c.StartsWith("詳細_") Then 詳細(c) = adoObj.GetString(c)
        Next
        提供地域.Clear()
        For i As Integer = 1 To 4
            If 列.Contains("サービス提供地域" & i) AndAlso adoObj.GetString("サービス提供地域" & i) <> "" Then 提供地域.Add(adoObj.GetString("サービス提供地域" & i))
        Next
        If 列.Contains("詳細_複合型サービス_事業開始日") Then 詳細_複合型サービス_事業開始日 = adoObj.GetDate("詳細_複合型サービス_事業開始日")
    End Sub

    ''' <summary>
    ''' The settings billing needs for the kind that the office has left empty: 事業所番号, 地域区分 and,
    ''' where the kind has one, its 施設区分. An empty list when nothing is missing.
    ''' </summary>
    Default Public ReadOnly Property 未設定項目(ByVal iSyurui As Integer) As List(Of String)
        Get
            Dim 項目 As New List(Of String)
            If 事業所番号 = "" Then 項目.Add("事業所番号")
            If 地域区分 = "" Then 項目.Add("地域区分")
            If 詳細.ContainsKey("詳細_" & 種類名(iSyurui) & "_施設区分") AndAlso 詳細値(iSyurui, "施設区分") = "" Then 項目.Add("施設区分")
            Return 項目
        End Get
    End Property

    ''' <summary>Whether the office is the one the licence makes the own office for the kind.</summary>
    Public Shared Function Is自社_FK_事業所(ByVal iSyurui As Integer, ByVal FK_事業所 As String) As Boolean
        Return "" <> FK_事業所 AndAlso FK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(iSyurui)
    End Function

    ''' <summary>The name for a print and the office list: the kind's own name for a kind number, else (全サービス, 0) the name by service.</summary>
    Public Function GetKobetuMeisyoWrapper(ByVal iSyurui As Integer) As String
        If iSyurui = 1 OrElse iSyurui > 10 Then Return GetKobetuMeisyo(iSyurui)
        Return GetMeisyoByService()
    End Function

    ''' <summary>The office's service areas; with is連結, one entry holding them all joined by "、".</summary>
    Public Function Getサービス提供地域リスト(ByVal is連結 As Boolean) As List(Of String)
        If is連結 Then Return New List(Of String) From {String.Join("、", 提供地域)}
        Return New List(Of String)(提供地域)
    End Function

    ''' <summary>Whether the address lies in one of the office's service areas.</summary>
    Public Function Isサービス提供地域内(ByVal 住所 As String) As Boolean
        Return 提供地域.Exists(Function(a) InStr(住所 & "", a) > 0)
    End Function

    ''' <summary>The hilly-area user add-on: the client lives in such an area that the office serves.</summary>
    Public Function f_Get中山間利用者加算(ByVal FK_利用者 As String) As Boolean
        Dim r As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
        Return r IsNot Nothing AndAlso r.Is中山間地域に居住 AndAlso Isサービス提供地域内(r.jusyo)
    End Function

    ''' <summary>Whether the 定期巡回 office gives the nursing itself (施設区分 1.一体型).</summary>
    Public Function Is施設区分_定期巡回随時訪問介護看護_訪問看護サービスを行う(ByVal yyyymm As Integer) As Boolean
        Return 1 = fc.ToInt(f_Get事象優先_事業所体制_施設区分(76, yyyymm), False)
    End Function

    Public ReadOnly Property 詳細_サービス計画_中山間地域事業所 As String
        Get
            Return 詳細値(43, "中山間地域加算_地域")
        End Get
    End Property
    Public ReadOnly Property 詳細_訪問介護_中山間地域事業所 As String
        Get
            Return 詳細値(11, "中山間地域加算_地域")
        End Get
    End Property
    Public ReadOnly Property 詳細_訪問入浴_中山間地域事業所 As String
        Get
            Return 詳細値(12, "中山間地域加算_地域")
        End Get
    End Property
    Public ReadOnly Property 詳細_訪問看護_中山間地域事業所 As String
        Get
            Return 詳細値(13, "中山間地域加算_地域")
        End Get
    End Property
    Public ReadOnly Property 詳細_福祉用具_中山間地域事業所 As String
        Get
            Return 詳細値(17, "中山間地域加算_地域")
        End Get
    End Property
    Public ReadOnly Property 詳細_介護予防訪問介護_中山間地域事業所 As String
        Get
            Return 詳細値(61, "中山間地域加算_地域")
        End Get
    End Property
    Public ReadOnly Property 詳細_介護予防訪問入浴_中山間地域事業所 As String
        Get
            Return 詳細値(62, "中山間地域加算_地域")
        End Get
    End Property
    Public ReadOnly Property 詳細_介護予防訪問看護_中山間地域事業所 As String
        Get
            Return 詳細値(63, "中山間地域加算_地域")
        End Get
    End Property
    Public ReadOnly Property 詳細_介護予防福祉用具_中山間地域事業所 As String
        Get
            Return 詳細値(67, "中山間地域加算_地域")
        End Get
    End Property
    ''' <summary>The 72/74 nutrition setting (their column is 栄養改善体制).</summary>
    Public ReadOnly Property 詳細_地域密着通所介護_栄養マネジメント体制 As String
        Get
            Return 詳細値(72, "栄養改善体制")
        End Get
    End Property
    Public ReadOnly Property 詳細_介護予防地域密着通所介護_栄養マネジメント体制 As String
        Get
            Return 詳細値(74, "栄養改善体制")
        End Get
    End Property

    ''' <summary>The day-care facility class in force at the date (its fiscal year's own class where kept).</summary>
    Public Shadows ReadOnly Property 詳細_通所介護_施設区分(ByVal 日 As Date) As String
        Get
            Return 年度値(15, "施設区分", fc.d日付関係.西暦YM_Int(日))
        End Get
    End Property
    Public Shadows ReadOnly Property 詳細_通所介護_大規模事業所(ByVal 日 As Date) As String
        Get
            Return 年度値(15, "大規模事業所", fc.d日付関係.西暦YM_Int(日))
        End Get
    End Property
    Public Shadows ReadOnly Property 詳細_通所リハ_施設区分(ByVal 日 As Date) As String
        Get
            Return 年度値(16, "施設区分", fc.d日付関係.西暦YM_Int(日))
        End Get
    End Property

    ''' <summary>
    ''' The facility class of the kind; for a month, the fiscal year's own class (詳細_*_平成NN年度_施設区分)
    ''' where the office keeps one.
    ''' </summary>
    Public Function f_Get事象優先_事業所体制_施設区分(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Return 年度値(iSyurui, "施設区分", yyyymm)
    End Function

    ''' <summary>Staff shortage: the own office's event of the month first, then the office's setting.</summary>
    Public Function f_Get事象優先_事業所体制_職員欠員(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Return 事象優先(iSyurui, yyyymm, AddressOf mCashManager.GetJissekiJisyo_Inf_職員欠員, 詳細値(iSyurui, "職員欠員"))
    End Function

    Public Function f_Get事象優先_事業所体制_サービス提供体制加算(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Return 事象優先(iSyurui, yyyymm, AddressOf mCashManager.GetJissekiJisyo_Inf_サービス提供体制強化, 詳細値(iSyurui, "サービス提供体制強化加算"))
    End Function

    Public Function f_Get事象優先_事業所体制_中山間小規模事業所加算(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Return 事象優先(iSyurui, yyyymm, AddressOf mCashManager.GetJissekiJisyo_Inf_中山間事業所, 詳細値(iSyurui, "中山間地域加算_規模"))
    End Function

    ''' <summary>The specific-office add-on; for 訪問介護 the own office's event of the month comes first.</summary>
    Public Function f_Get事象優先_事業所体制_特定事業所加算(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Dim 設定 As String = 詳細値(iSyurui, "特定事業所加算", "事業所加算")
        If (iSyurui = 11 OrElse iSyurui = 1) AndAlso yyyymm >= 190001 AndAlso Is自社_FK_事業所(11, key) Then
            Dim v As String = mCashManager.GetJissekiJisyo_Inf_11_特定事業所加算(年月の初日(yyyymm))
            If fc.ToInt(v, False) <> 0 Then Return v
        End If
        Return 設定
    End Function

    Public Function f_Get事象優先_事業所体制_介護職員処遇改善加算(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Return 詳細値(iSyurui, "介護職員処遇改善加算")
    End Function
    Public Function f_Get事象優先_事業所体制_訪問看護_緊急時加算(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Return 詳細値(iSyurui, "緊急時訪問看護加算")
    End Function
    Public Function f_Get事象優先_事業所体制_訪問看護_特別管理加算(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Return 詳細値(iSyurui, "特別管理体制", "特別管理")
    End Function
    Public Function f_Get事象優先_事業所体制_訪問看護_ターミナルケア体制(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Return 詳細値(iSyurui, "ターミナルケア体制")
    End Function
    Public Function f_Get事象優先_事業所体制_地域密着_市町村独自加算(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Return 詳細値(iSyurui, "市町村独自加算")
    End Function
    Public Function f_Get事象優先_事業所体制_同一建物に居住する利用者の減算(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Return 詳細値(iSyurui, "同一建物に居住する利用者の減算")
    End Function
    Public Function f_Get事象優先_事業所体制_訪問介護_サービス提供責任者体制(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Return 詳細値(iSyurui, "サービス提供責任者体制")
    End Function
    Public Function f_Get事象優先_事業所体制_夜間訪問_２４時間通報対応加算(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Return 詳細値(iSyurui, "２４時間通報対応加算")
    End Function
    Public Function f_Get事象優先_事業所体制_通所リハ_施設区分_病院または老健(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Return 詳細値(iSyurui, "施設区分_病院または老健")
    End Function
    Public Function f_Get事象優先_事業所体制_通所系_入浴介助体制(ByVal iSyurui As Integer, ByVal yyyymm As Integer, Optional ByVal is事象優先 As Boolean = True) As String
        Return 詳細値(iSyurui, "入浴介助")
    End Function
    Public Function f_Get事象優先_事業所体制_通所系_栄養改善体制(ByVal iSyurui As Integer, ByVal yyyymm As Integer, Optional ByVal is事象優先 As Boolean = True) As String
        Return 詳細値(iSyurui, "栄養改善体制", "栄養マネジメント体制")
    End Function
    Public Function f_Get事象優先_事業所体制_通所系_口腔機能改善体制(ByVal iSyurui As Integer, ByVal yyyymm As Integer, Optional ByVal is事象優先 As Boolean = True) As String
        Return 詳細値(iSyurui, "口腔機能")
    End Function
    Public Function f_Get事象優先_事業所体制_通所系_時間延長体制(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Return 詳細値(iSyurui, "時間延長")
    End Function
    Public Function f_Get事象優先_事業所体制_通所系_事業所評価加算(ByVal iSyurui As Integer, ByVal yyyymm As Integer, Optional ByVal is事象優先 As Boolean = True) As String
        Return 詳細値(iSyurui, "事業所評価")
    End Function
    Public Function f_Get事象優先_事業所体制_短期系_夜間勤務条件(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Return 詳細値(iSyurui, "夜間勤務条件")
    End Function
    Public Function f_Get事象優先_事業所体制_短期系_ユニットケア体制(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Return 詳細値(iSyurui, "ユニットケア体制")
    End Function
    Public Function f_Get事象優先_事業所体制_短期系_送迎体制(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Return 詳細値(iSyurui, "送迎体制")
    End Function
    Public Function f_Get事象優先_事業所体制_短期系_療養食加算(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Return 詳細値(iSyurui, "療養食加算")
    End Function
    Public Function f_Get事象優先_事業所体制_短期系_夜勤職員配置加算(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Return 詳細値(iSyurui, "夜勤職員配置加算")
    End Function
    Public Function f_Get事象優先_事業所体制_短期老健_人員区分(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Return 詳細値(iSyurui, "人員区分")
    End Function
    Public Function f_Get事象優先_事業所体制_小規模多機能_看護職員配置加算(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Return 詳細値(iSyurui, "看護職員配置加算")
    End Function

    ''' <summary>
    ''' Settings no month event carries (these and the 通所系 ones that take is事象優先): the event-first
    ''' form (True) and the office-first form (False) give the office's setting alike.
    ''' </summary>
    Public Function f_Get事象優先_事業所体制_若年性認知症利用者受入加算(ByVal iSyurui As Integer, ByVal yyyymm As Integer, Optional ByVal is事象優先 As Boolean = True) As String
        Return 詳細値(iSyurui, "若年性認知症利用者受入加算")
    End Function
    Public Function f_Get事象優先_事業所体制_通所介護_個別機能訓練体制(ByVal iSyurui As Integer, ByVal yyyymm As Integer, Optional ByVal is事象優先 As Boolean = True) As String
        Return 詳細値(iSyurui, "機能訓練体制")
    End Function
    Public Function f_Get事象優先_事業所体制_介護予防通所系_運動器機能向上体制(ByVal iSyurui As Integer, ByVal yyyymm As Integer, Optional ByVal is事象優先 As Boolean = True) As String
        Return 詳細値(iSyurui, "運動器機能")
    End Function
    Public Function f_Get事象優先_事業所体制_介護予防通所介護_生活機能向上グループ活動加算(ByVal iSyurui As Integer, ByVal yyyymm As Integer, Optional ByVal is事象優先 As Boolean = True) As String
        Return 詳細値(iSyurui, "生活機能向上グループ活動加算")
    End Function
    Public Function f_Get事象優先_事業所体制_通所リハ_認知症短期集中リハビリテーション加算(ByVal iSyurui As Integer, ByVal yyyymm As Integer, Optional ByVal is事象優先 As Boolean = True) As String
        Return 詳細値(iSyurui, "認知症短期集中リハビリテーション加算")
    End Function

    ''' <summary>The 小規模多機能 (73/75/77) office's start date.</summary>
    Public Function f_Get事象優先_事業所体制_小規模多機能_事業開始日(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As Date
        Select Case iSyurui
            Case 75 : Return 詳細_介護予防小規模多機能_事業開始日
            Case 77 : Return 詳細_複合型サービス_事業開始日
            Case Else : Return 詳細_小規模多機能_事業開始日
        End Select
    End Function

    ''' <summary>
    ''' The start-support add-on: "2.あり" in the twelve months from the office's start month (the
    ''' current month when none is given), "1.なし" otherwise or with no start date.
    ''' </summary>
    Public Function f_Get事象優先_事業所体制_小規模多機能_事業開始時支援加算(ByVal iSyurui As Integer, ByVal yyyymm As Integer) As String
        Dim 開始 As Date = f_Get事象優先_事業所体制_小規模多機能_事業開始日(iSyurui, yyyymm)
        If mAdo.isNullDate(開始) Then Return "1.なし"
        Dim 月 As Date = If(yyyymm >= 190001, 年月の初日(yyyymm), New Date(Today.Year, Today.Month, 1))
        Dim 開始月 As New Date(開始.Year, 開始.Month, 1)
        Return If(開始月 <= 月 AndAlso 月 < 開始月.AddMonths(12), "2.あり", "1.なし")
    End Function

    ''' <summary>
    ''' For the own office of the kind and a given month, the month's event unless it has none
    ''' (a value that reads as 0); otherwise the office's setting.
    ''' </summary>
    Private Function 事象優先(ByVal iSyurui As Integer, ByVal yyyymm As Integer, ByVal 事象 As Func(Of Integer, Boolean, Date, String), ByVal 設定 As String) As String
        If yyyymm >= 190001 AndAlso Is自社_FK_事業所(iSyurui, key) Then
            Dim v As String = 事象(iSyurui, False, 年月の初日(yyyymm))
            If fc.ToInt(v, False) <> 0 Then Return v
        End If
        Return 設定
    End Function

    ''' <summary>The kind's setting for the month's fiscal year (詳細_*_平成NN年度_&lt;item&gt;) where kept, else its setting.</summary>
    Private Function 年度値(ByVal iSyurui As Integer, ByVal 項目 As String, ByVal yyyymm As Integer) As String
        If yyyymm >= 190001 Then
            Dim 年度 As Integer = yyyymm \ 100 - If(yyyymm Mod 100 < 4, 1, 0)
            Dim v As String = 詳細値(iSyurui, "平成" & (年度 - 1988) & "年度_" & 項目)
            If v <> "" Then Return v
        End If
        Return 詳細値(iSyurui, 項目)
    End Function

    Private Shared Function 年月の初日(ByVal yyyymm As Integer) As Date
        Return New Date(yyyymm \ 100, yyyymm Mod 100, 1)
    End Function

    ''' <summary>
    ''' The first non-empty 詳細_&lt;kind&gt;_&lt;item&gt; (or its 詳細_H15_ form) of the items in order; "" when none.
    ''' </summary>
    Private Function 詳細値(ByVal iSyurui As Integer, ByVal ParamArray 項目() As String) As String
        Dim 名 As String = 種類名(iSyurui)
        If 名 = "" Then Return ""
        For Each k As String In 項目
            Dim v As String = Nothing
            If 詳細.TryGetValue("詳細_" & 名 & "_" & k, v) AndAlso v <> "" Then Return v
            If 詳細.TryGetValue("詳細_H15_" & 名 & "_" & k, v) AndAlso v <> "" Then Return v
        Next
        Return ""
    End Function

    ''' <summary>The kind's name as the office table's 詳細_* columns spell it (1 is 11).</summary>
    Private Shared Function 種類名(ByVal iSyurui As Integer) As String
        Select Case iSyurui
            Case 1, 11 : Return "訪問介護"
            Case 12 : Return "訪問入浴"
            Case 13 : Return "訪問看護"
            Case 14 : Return "訪問リハ"
            Case 15 : Return "通所介護"
            Case 16 : Return "通所リハ"
            Case 17 : Return "福祉用具"
            Case 21 : Return "短期生活"
            Case 22 : Return "短期老健"
            Case 23 : Return "短期医療"
            Case 24 : Return "介護予防短期生活"
            Case 25 : Return "介護予防短期老健"
            Case 26 : Return "介護予防短期医療"
            Case 27 : Return "短期特定施設"
            Case 28 : Return "短期地域密着型特定施設"
            Case 32 : Return "痴呆共同"
            Case 33 : Return "特定施設"
            Case 35 : Return "介護予防特定施設"
            Case 37 : Return "介護予防痴呆共同"
            Case 38 : Return "短期痴呆共同"
            Case 39 : Return "介護予防短期痴呆共同"
            Case 43 : Return "ｻｰﾋﾞｽ計画"
            Case 46 : Return "介護予防居宅介護支援"
            Case 61 : Return "介護予防訪問介護"
            Case 62 : Return "介護予防訪問入浴"
            Case 63 : Return "介護予防訪問看護"
            Case 64 : Return "介護予防訪問リハ"
            Case 65 : Return "介護予防通所介護"
            Case 66 : Return "介護予防通所リハ"
            Case 67 : Return "介護予防福祉用具"
            Case 71 : Return "夜間対応型訪問介護"
            Case 72 : Return "地域密着通所介護"
            Case 73 : Return "小規模多機能"
            Case 74 : Return "介護予防地域密着通所介護"
            Case 75 : Return "介護予防小規模多機能"
            Case 76 : Return "定期巡回随時訪問介護看護"
            Case 77 : Return "複合型サービス"
            Case Else : Return ""
        End Select
    End Function
End Class
