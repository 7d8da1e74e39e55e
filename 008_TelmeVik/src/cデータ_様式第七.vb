''' <summary>
''' One user's care-plan fee statement (様式第七) for a month: the header of the insured person and
''' the detail rows of the base fee and its additions, as the month's actual record chose them, with
''' the unit total and the claim (units × the office's unit price, yen below 1 cut off). The Code…
''' fields are the 4-digit item codes of the additions, read from the 43 master at start-up. Each
''' statement is also counted into the office's claim summary (様式第一).
''' </summary>
Public Class cデータ_様式第七

    Public Shared Code初回加算 As String = ""
    Public Shared Code特定事業所加算Ⅰ As String = ""
    Public Shared Code特定事業所加算Ⅱ As String = ""
    Public Shared Code入院時連携加算Ⅰ As String = ""
    Public Shared Code入院時連携加算Ⅱ As String = ""
    Public Shared Code認知症加算 As String = ""
    Public Shared Code独居高齢者加算 As String = ""
    Public Shared Code小規模多機能連携加算 As String = ""
    Public Shared Code退院退所加算 As String = ""
    Public Shared Code緊急時カンファレンス加算 As String = ""
    Public Shared Code複合型サービス連携加算 As String = ""

    ''' <summary>One detail row: 6-digit service code, units, count.</summary>
    Public Class c明細
        Public サービスコード As String
        Public サービス名称 As String
        Public 単位数 As Integer
        Public 回数 As Integer
        Public ReadOnly Property サービス単位数 As Integer
            Get
                Return 単位数 * 回数
            End Get
        End Property
    End Class

    Public FK_利用者 As String
    Public 保険者番号 As String
    Public 被保険者番号 As String
    Public 被保険者_氏名 As String
    Public 公費負担者番号 As String = ""
    Public 公費受給者番号 As String = ""
    Public 生年月日 As DateTime
    Public 性別 As String
    Public 要介護状態区分 As String
    Public 認定有効期間_開始 As DateTime
    Public 認定有効期間_終了 As DateTime
    Public 居宅サービス計画作成依頼届出年月日 As DateTime
    Public 担当介護支援専門員番号 As String
    ''' <summary>43 (care-plan support) or 46 (preventive support).</summary>
    Public intサービス種類 As Integer
    ''' <summary>Unit price in hundredths of a yen (1000 = 10.00 yen).</summary>
    Public 単位数単価 As Integer
    Public 明細リスト As New List(Of c明細)
    Public サービス単位数合計 As Integer
    Public 請求金額 As Integer

    ''' <summary>
    ''' Adds the user's statement to the office's claim record. The flags are the month record's
    ''' values: 2 switches an addition on (特定事業所加算 3 and 入院時連携加算 3 pick Ⅱ); for 退院・退所
    ''' and 緊急時カンファレンス a value n counts n - 1 times. A preventive user gets the 46 base fee
    ''' with 初回加算 and 小規模多機能連携加算 only. A month with no base code adds nothing.
    ''' </summary>
    Public Shared Sub Add(ByVal rd As c請求_利用者情報, ByVal i居宅介護支援費 As String, ByVal i初回加算 As String, ByVal i運営基準減算 As String,
                          ByVal i退院_退所加算 As String, ByVal i認知症加算 As String, ByVal i独居高齢者加算 As String,
                          ByVal i中山間地域_サービス提供加算 As String, ByVal i入院時連携加算 As String,
                          ByVal i緊急時カンファレンス連携加算 As String, ByVal i複合型サービス連携加算 As String,
                          ByVal i小規模多機能連携加算 As String, ByVal i特定事業所加算区分 As String,
                          ByVal i中山間事業所加算区分 As String, ByVal i集中減算区分 As String,
                          ByVal o国保連データ_リスト As List(Of cデータ_請求_国保連))
        Dim h As c請求_保険証情報 = rd.保険証情報
        Dim d As Date = rd.請求年月_月初
        Dim s名称 As String = "", sコード As String = ""
        Dim r As New cデータ_様式第七
        If h.Is予防 Then
            r.intサービス種類 = EnumサービスKind.予防居宅介護支援
            Ver4対応_サービスコード.Get_46_ServiceCode(d, s名称, sコード)
            If "" = sコード Then Return
            r.Add明細(d, "46" & sコード, 1)
            If 2 = fc.ToInt(i初回加算, False) Then r.Add明細(d, "43" & Code初回加算, 1)
            If 2 = fc.ToInt(i小規模多機能連携加算, False) Then r.Add明細(d, "43" & Code小規模多機能連携加算, 1)
        Else
            r.intサービス種類 = EnumサービスKind.居宅介護支援
            Dim s特別地域 As String = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(EnumサービスKind.居宅介護支援)).詳細_サービス計画_特別地域
            Ver4対応_サービスコード.Get_43_ServiceCode(d, i居宅介護支援費, h.月末の要介護度, i運営基準減算, i中山間事業所加算区分, i中山間地域_サービス提供加算, i集中減算区分, s名称, sコード, s特別地域)
            If "" = sコード Then Return
            r.Add明細(d, "43" & sコード, 1)
            If 2 = fc.ToInt(i初回加算, False) Then r.Add明細(d, "43" & Code初回加算, 1)
            If 2 = fc.ToInt(i特定事業所加算区分, False) Then r.Add明細(d, "43" & Code特定事業所加算Ⅰ, 1)
            If 3 = fc.ToInt(i特定事業所加算区分, False) Then r.Add明細(d, "43" & Code特定事業所加算Ⅱ, 1)
            If 2 = fc.ToInt(i入院時連携加算, False) Then r.Add明細(d, "43" & Code入院時連携加算Ⅰ, 1)
            If 3 = fc.ToInt(i入院時連携加算, False) Then r.Add明細(d, "43" & Code入院時連携加算Ⅱ, 1)
            If 2 <= fc.ToInt(i退院_退所加算, False) Then r.Add明細(d, "43" & Code退院退所加算, fc.ToInt(i退院_退所加算, False) - 1)
            If 2 = fc.ToInt(i認知症加算, False) Then r.Add明細(d, "43" & Code認知症加算, 1)
            If 2 = fc.ToInt(i独居高齢者加算, False) Then r.Add明細(d, "43" & Code独居高齢者加算, 1)
            If 2 = fc.ToInt(i小規模多機能連携加算, False) Then r.Add明細(d, "43" & Code小規模多機能連携加算, 1)
            If 2 <= fc.ToInt(i緊急時カンファレンス連携加算, False) Then r.Add明細(d, "43" & Code緊急時カンファレンス加算, fc.ToInt(i緊急時カンファレンス連携加算, False) - 1)
            If 2 = fc.ToInt(i複合型サービス連携加算, False) Then r.Add明細(d, "43" & Code複合型サービス連携加算, 1)
        End If

        With r
            .FK_利用者 = rd.FK_利用者
            .保険者番号 = h.保険者番号
            .被保険者番号 = h.被保険者番号
            .被保険者_氏名 = rd.氏名
            .生年月日 = rd.生年月日
            .性別 = rd.性別
            .要介護状態区分 = h.月末の要介護度
            .認定有効期間_開始 = h.月内_最高印刷用_認定有効期間_開始
            .認定有効期間_終了 = h.月内_最高印刷用_認定有効期間_終了
            .居宅サービス計画作成依頼届出年月日 = h.月末の居宅サービス計画_届出年月日
            .担当介護支援専門員番号 = rd.ケアマネージャ_専門員番号
            ' A welfare-only insured person (number starting with H) is claimed to the welfare fund (法別 12).
            If "H" = Left(.被保険者番号, 1) Then
                For Each k As c請求_公費情報 In rd.公費リスト
                    If k.Is該当公費 AndAlso "12" = Left(k.公費負担者番号, 2) Then
                        .公費負担者番号 = k.公費負担者番号
                        .公費受給者番号 = k.公費受給者番号
                        Exit For
                    End If
                Next
            End If
            .単位数単価 = h.月末の居宅サービス計画_地域単価
            .サービス単位数合計 = 0
            For Each m As c明細 In .明細リスト
                .サービス単位数合計 += m.サービス単位数
            Next
            .請求金額 = CInt(Math.Floor(CLng(.サービス単位数合計) * .単位数単価 / 100))
        End With
        Dim rec As cデータ_請求_国保連 = cデータ_請求_国保連.Add(rd, o国保連データ_リスト)
        rec.様式第七_リスト.Add(r)
        rec.居宅介護支援_単位数単価 = r.単位数単価
        ' The claim summary (様式第一): the care-management insurance row, or the welfare row of a
        ' welfare-only person, whose whole fee goes to the fund.
        Dim 行 As Integer = If("" = r.公費負担者番号, CInt(en.様式第一_行.保険請求_居宅介護支援), cデータ_様式第二.公費行(r.公費負担者番号, True))
        If 行 < 0 Then Return
        rec.様式第一.Add(CType(行, en.様式第一_行), en.様式第一_列.件数, 1)
        rec.様式第一.Add(CType(行, en.様式第一_行), en.様式第一_列.単位数, r.サービス単位数合計)
        rec.様式第一.Add(CType(行, en.様式第一_行), en.様式第一_列.費用合計, r.請求金額)
        rec.様式第一.Add(CType(行, en.様式第一_行), If("" = r.公費負担者番号, en.様式第一_列.保険請求額, en.様式第一_列.公費請求額), r.請求金額)
    End Sub

    ''' <summary>Adds a row for the 6-digit code with its master units; a code the master does not know adds nothing.</summary>
    Private Sub Add明細(ByVal d As Date, ByVal s6桁 As String, ByVal i回数 As Integer)
        If Len(s6桁) <> 6 OrElse i回数 <= 0 Then Return
        Dim s名称 As String = "", i単位 As Integer = 0
        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(d, s6桁, s名称, i単位)
        If "" = s名称 AndAlso 0 = i単位 Then Return
        明細リスト.Add(New c明細 With {.サービスコード = s6桁, .サービス名称 = s名称, .単位数 = i単位, .回数 = i回数})
    End Sub
End Class
