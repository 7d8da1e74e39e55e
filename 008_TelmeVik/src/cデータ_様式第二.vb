''' <summary>
''' One user's statement of the services an own office provided in a month, as the 国保連 file
''' carries it: a basic record (01), one detail record per service line of the month's table (02),
''' one total record per service kind (10) and a 社会福祉法人軽減 record (12) per kind the client's
''' 社福 certificate covers. The home-service statement (様式第二, exchange ID
''' 7131/7132 for preventive) holds every insured kind but the short stays, which go on their own
''' statements (様式第三 7143/7144 for 短期入所生活介護 21/24, 様式第四 7155/7156 for the nursing short
''' stays 22/23/25/26). The statement is filed under the providing office's claim record.
''' </summary>
Public Class cデータ_様式第二

    Public FK_利用者 As String
    Public 被保険者_氏名 As String
    Public 交換情報識別番号 As String
    Public 保険者番号 As String
    Public 被保険者番号 As String
    ''' <summary>Public funds 1 to 3 (index 0 to 2) as the user's fund list orders them.</summary>
    Public 公費負担者番号() As String = {"", "", ""}
    Public 公費受給者番号() As String = {"", "", ""}
    Public 公費給付率() As Integer = {0, 0, 0}
    Public 生年月日 As DateTime
    Public 性別 As String
    Public 要介護状態区分 As String
    Public 認定有効期間_開始 As DateTime
    Public 認定有効期間_終了 As DateTime
    ''' <summary>1 made by a care-management office, 2 by the user (no office number), 3 by a preventive support centre.</summary>
    Public 居宅サービス計画_作成区分コード As String
    Public 居宅サービス計画_事業所番号 As String
    Public 保険給付率 As Integer
    ''' <summary>The client's service start (not after the month) and a stop within the month with its reason code, from the client record.</summary>
    Public 開始年月日 As DateTime
    Public 中止年月日 As DateTime
    Public 中止理由 As String = ""

    Public 明細行 As String(,) = New String(en.様式第二_明細_行.明細最終行, en.様式第二_明細_列.摘要) {}
    Public 明細行数 As Integer
    Public 集計行 As String(,) = New String(en.様式第二_集計_行.集計最終行, en.様式第二_集計_列.公費3本人負担額) {}
    Public 集計行数 As Integer
    ''' <summary>Reductions by social-welfare corporations: one row a kind that the client's 社福 certificate covers.</summary>
    Public 社会福祉法人行 As String(,) = New String(en.様式第二_社会福祉法人_行.集計最終行, en.様式第二_社会福祉法人_列.備考) {}
    Public 社福行数 As Integer

    Private Shared Function Is短期入所(ByVal i種類 As Integer) As Boolean
        Return 21 <= i種類 AndAlso i種類 <= 26
    End Function

    ''' <summary>
    ''' Adds the user's statements of the insured rows of the month's table: the short stays with
    ''' is施設, every other kind without, of the own office of each kind. Care-management (43/46),
    ''' paid (99) and medical rows are not on these statements. True when a row was added.
    ''' </summary>
    Public Shared Function Add様式第二_利用者(ByVal is施設 As Boolean, ByVal rd As c請求_利用者情報, ByVal i別表 As List(Of c請求_基本), ByVal o国保連データ_リスト As List(Of cデータ_請求_国保連)) As Boolean
        Dim added As Boolean = False
        If i別表 Is Nothing Then Return False
        For Each o As c請求_基本 In i別表
            Dim i種類 As Integer = fc.ToInt(o.サービス種類, False)
            If i種類 <= 10 OrElse 43 = i種類 OrElse 46 = i種類 OrElse 99 <= i種類 OrElse o.Is医療訪問看護スケジュール Then Continue For
            If is施設 <> Is短期入所(i種類) Then Continue For
            ' Only the own office of the kind claims; other providers' rows of the table are theirs.
            If "" = o.事業所番号 OrElse "" = o.FK_事業所 OrElse o.FK_事業所 <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(i種類) Then Continue For
            Dim r As cデータ_様式第二 = Find(rd, o.事業所番号, Get交換情報識別番号(i種類, rd.保険証情報.Is予防), o国保連データ_リスト)
            ' A kind with a single code has one row that is both its detail and its total: it gives both records.
            If (o.Is明細行 OrElse Not o.Is合計行) AndAlso r.明細行数 <= en.様式第二_明細_行.明細最終行 Then
                r.Set明細行(r.明細行数, i種類, o)
                r.明細行数 += 1
            End If
            If o.Is合計行 AndAlso r.集計行数 <= en.様式第二_集計_行.集計最終行 Then
                r.Set集計行(r.集計行数, i種類, o)
                r.Add様式第一(r.集計行数, o.事業所番号, o国保連データ_リスト, rd)
                r.Set社会福祉法人行(r.集計行数, i種類, rd)
                r.集計行数 += 1
            End If
            added = True
        Next
        Return added
    End Function

    Private Shared Function Get交換情報識別番号(ByVal i種類 As Integer, ByVal is予防 As Boolean) As String
        Select Case i種類
            Case 21, 24 : Return If(is予防, "7144", "7143")
            Case 22, 23, 25, 26 : Return If(is予防, "7156", "7155")
            Case Else : Return If(is予防, "7132", "7131")
        End Select
    End Function

    ''' <summary>The user's statement of that form in the providing office's claim record; both made when missing.</summary>
    Private Shared Function Find(ByVal rd As c請求_利用者情報, ByVal i事業所番号 As String, ByVal s交換ID As String, ByVal o国保連データ_リスト As List(Of cデータ_請求_国保連)) As cデータ_様式第二
        Dim 年月 As Integer = fc.d日付関係.西暦YM_Int(rd.請求年月_月初)
        Dim rec As cデータ_請求_国保連 = o国保連データ_リスト.Find(Function(k) k.事業所番号 = i事業所番号 AndAlso fc.d日付関係.西暦YM_Int(k.請求対象年月) = 年月)
        If rec Is Nothing Then
            rec = New cデータ_請求_国保連
            rec.事業所番号 = i事業所番号
            rec.請求対象年月 = rd.請求年月_月初
            rec.様式第一.請求対象年月 = rec.請求対象年月
            rec.様式第一.事業所番号 = i事業所番号
            o国保連データ_リスト.Add(rec)
        End If
        Dim r As cデータ_様式第二 = rec.様式第二_リスト.Find(Function(x) x.FK_利用者 = rd.FK_利用者 AndAlso x.交換情報識別番号 = s交換ID)
        If r IsNot Nothing Then Return r
        r = New cデータ_様式第二
        Dim h As c請求_保険証情報 = rd.保険証情報
        With r
            .交換情報識別番号 = s交換ID
            .FK_利用者 = rd.FK_利用者
            .被保険者_氏名 = rd.氏名
            .保険者番号 = h.保険者番号
            .被保険者番号 = h.被保険者番号
            .生年月日 = rd.生年月日
            .性別 = rd.性別
            .要介護状態区分 = h.月内_最高要介護度
            .認定有効期間_開始 = h.月内_最高印刷用_認定有効期間_開始
            .認定有効期間_終了 = h.月内_最高印刷用_認定有効期間_終了
            If h.Is予防 AndAlso "" <> h.月末の包括支援センター_事業所番号 Then
                .居宅サービス計画_作成区分コード = "3"
                .居宅サービス計画_事業所番号 = h.月末の包括支援センター_事業所番号
            ElseIf "" <> h.月末の居宅サービス計画_事業所番号 Then
                .居宅サービス計画_作成区分コード = "1"
                .居宅サービス計画_事業所番号 = h.月末の居宅サービス計画_事業所番号
            Else
                .居宅サービス計画_作成区分コード = "2"
                .居宅サービス計画_事業所番号 = ""
            End If
            Dim c As cCashRiyosya = mCashManager.Get利用者情報(rd.FK_利用者)
            Dim 月末 As Date = fc.d日付関係.月末(rd.請求年月_月初)
            If Not mAdo.isNullDate(c.serviceKaisiBi) AndAlso c.serviceKaisiBi <= 月末 Then .開始年月日 = c.serviceKaisiBi
            If Not mAdo.isNullDate(c.ServiceSyuryoBi) AndAlso rd.請求年月_月初 <= c.ServiceSyuryoBi AndAlso c.ServiceSyuryoBi <= 月末 Then
                .中止年月日 = c.ServiceSyuryoBi
                .中止理由 = Left(fc.s文字関係.Null2String(c.serviceSyuryoRiyu), 1)
            End If
            Dim i As Integer = 0
            For Each k As c請求_公費情報 In rd.公費リスト
                If Not k.Is該当公費 OrElse i > 2 Then Continue For
                .公費負担者番号(i) = k.公費負担者番号
                .公費受給者番号(i) = k.公費受給者番号
                .公費給付率(i) = k.公費の給付率
                i += 1
            Next
        End With
        rec.様式第二_リスト.Add(r)
        rec.様式第一.Add(en.様式第一_行.保険請求_サービス提供, en.様式第一_列.件数, 1)
        Return r
    End Function

    ''' <summary>
    ''' The claim-summary (様式第一) row of a public fund by its law number (the first two digits of
    ''' the payer number); welfare (12) has one row for provided services and one for care
    ''' management. -1 when the summary has no row for it.
    ''' </summary>
    Friend Shared Function 公費行(ByVal i公費負担者番号 As String, ByVal is居宅介護支援 As Boolean) As Integer
        Dim 法別 As String = Left(fc.s文字関係.Null2String(i公費負担者番号), 2)
        If 2 <> Len(法別) Then Return -1
        For Each v As en.様式第一_行 In [Enum].GetValues(GetType(en.様式第一_行))
            Dim s As String = v.ToString
            If Not s.StartsWith("公費請求_" & 法別 & "_") Then Continue For
            If "12" = 法別 AndAlso s.EndsWith("居宅介護支援") <> is居宅介護支援 Then Continue For
            Return CInt(v)
        Next
        Return -1
    End Function

    ''' <summary>Adds a total row to the office's claim summary: the insurance row, and the row of each public fund it claims (counted once per statement).</summary>
    Private Sub Add様式第一(ByVal i行 As Integer, ByVal i事業所番号 As String, ByVal o国保連データ_リスト As List(Of cデータ_請求_国保連), ByVal rd As c請求_利用者情報)
        Dim 年月 As Integer = fc.d日付関係.西暦YM_Int(rd.請求年月_月初)
        Dim 様式第一 As cデータ_様式第一 = o国保連データ_リスト.Find(Function(k) k.事業所番号 = i事業所番号 AndAlso fc.d日付関係.西暦YM_Int(k.請求対象年月) = 年月).様式第一
        Dim 単価 As Integer = fc.ToInt(集計行(i行, en.様式第二_集計_列.単位数単価), False)
        Dim 単位 As Integer = fc.ToInt(集計行(i行, en.様式第二_集計_列.保険単位数合計), False)
        Dim 公費請求 As Integer = 0
        For n As Integer = 0 To 2
            Dim c As Integer = en.様式第二_集計_列.公費1単位数 + n * 3
            Dim 公費単位 As Integer = fc.ToInt(集計行(i行, c), False)
            Dim 公費額 As Integer = fc.ToInt(集計行(i行, c + 1), False)
            公費請求 += 公費額
            Dim 行 As Integer = 公費行(公費負担者番号(n), False)
            If 行 < 0 OrElse (0 = 公費単位 AndAlso 0 = 公費額) Then Continue For
            If Not m公費計上済み(n) Then
                様式第一.Add(CType(行, en.様式第一_行), en.様式第一_列.件数, 1)
                m公費計上済み(n) = True
            End If
            様式第一.Add(CType(行, en.様式第一_行), en.様式第一_列.単位数, 公費単位)
            様式第一.Add(CType(行, en.様式第一_行), en.様式第一_列.費用合計, CInt(Math.Floor(CLng(公費単位) * 単価 / 100)))
            様式第一.Add(CType(行, en.様式第一_行), en.様式第一_列.公費請求額, 公費額)
            様式第一.Add(CType(行, en.様式第一_行), en.様式第一_列.利用者負担額, fc.ToInt(集計行(i行, c + 2), False))
        Next
        様式第一.Add(en.様式第一_行.保険請求_サービス提供, en.様式第一_列.単位数, 単位)
        様式第一.Add(en.様式第一_行.保険請求_サービス提供, en.様式第一_列.費用合計, CInt(Math.Floor(CLng(単位) * 単価 / 100)))
        様式第一.Add(en.様式第一_行.保険請求_サービス提供, en.様式第一_列.保険請求額, fc.ToInt(集計行(i行, en.様式第二_集計_列.保険請求額), False))
        様式第一.Add(en.様式第一_行.保険請求_サービス提供, en.様式第一_列.公費請求額, 公費請求)
        様式第一.Add(en.様式第一_行.保険請求_サービス提供, en.様式第一_列.利用者負担額, fc.ToInt(集計行(i行, en.様式第二_集計_列.利用者負担額), False))
    End Sub
    Private ReadOnly m公費計上済み() As Boolean = {False, False, False}

    ''' <summary>A kind's 社福 reduction: the certificate's rate (a percentage) of the user's share, rounded as the certificate says.</summary>
    Private Sub Set社会福祉法人行(ByVal i行 As Integer, ByVal i種類 As Integer, ByVal rd As c請求_利用者情報)
        Dim s As c請求_負担額減額 = c請求_負担額減額.Get社会福祉法人確認証(rd.負担額減額リスト, rd.請求年月_月初, i種類, True)
        If "2" <> Left(s.制度, 1) OrElse 社福行数 > en.様式第二_社会福祉法人_行.集計最終行 Then Return
        Dim 総額 As Integer = fc.ToInt(集計行(i行, en.様式第二_集計_列.利用者負担額), False)
        Dim 軽減額 As Integer = CInt(Fix(s._p小数点以下調整値 + 総額 * s.率 / 100))
        Dim 行() As String = {Format(i種類, "00"), 集計行(i行, en.様式第二_集計_列.サービス種類名称), CStr(s.率), CStr(総額), CStr(軽減額), CStr(総額 - 軽減額), ""}
        For c As Integer = 0 To 行.Length - 1
            社会福祉法人行(社福行数, c) = 行(c)
        Next
        社福行数 += 1
    End Sub

    Private Sub Set明細行(ByVal i行 As Integer, ByVal i種類 As Integer, ByVal o As c請求_基本)
        Dim 単位数 As Integer = If(0 < o.割引後単位数, o.割引後単位数, o.サービス単位数)
        明細行(i行, en.様式第二_明細_列.サービスコード名称) = o.サービス名称
        明細行(i行, en.様式第二_明細_列.サービス種類コード) = Format(i種類, "00")
        明細行(i行, en.様式第二_明細_列.サービスコード) = o.サービスコード
        明細行(i行, en.様式第二_明細_列.単位数) = CStr(単位数)
        明細行(i行, en.様式第二_明細_列.回数または日数) = CStr(o.公費含む回数(en.保険分と公費分.保険分))
        明細行(i行, en.様式第二_明細_列.サービス単位数) = CStr(o.公費含むサービス単位数_金額(en.保険分と公費分.保険分))
        For n As Integer = 1 To 3
            明細行(i行, en.様式第二_明細_列.公費1回数または日数 + n - 1) = CStr(o.公費含む回数(n))
            明細行(i行, en.様式第二_明細_列.公費1対象サービス単位数 + n - 1) = CStr(o.公費含むサービス単位数_金額(n))
        Next
        明細行(i行, en.様式第二_明細_列.摘要) = o.摘要
    End Sub

    Private Sub Set集計行(ByVal i行 As Integer, ByVal i種類 As Integer, ByVal o As c請求_基本)
        If 0 = 保険給付率 AndAlso 0 < o.保険給付率 Then 保険給付率 = CInt(Math.Round(o.保険給付率 * If(o.保険給付率 <= 1, 100, 1)))
        Dim 対象 As Integer = o.公費含む区分支給限度基準内単位数(en.保険分と公費分.保険分)
        Dim 対象外 As Integer = o.公費含む区分支給限度対象外_単位数(en.保険分と公費分.保険分)
        集計行(i行, en.様式第二_集計_列.サービス種類コード) = Format(i種類, "00")
        集計行(i行, en.様式第二_集計_列.サービス種類名称) = c請求_基本.Getサービス種類名称(i種類, en.Getサービス種類名称_オプション.番号なし)
        集計行(i行, en.様式第二_集計_列.サービス実日数) = CStr(o.サービス実日数)
        集計行(i行, en.様式第二_集計_列.計画単位数) = CStr(対象)
        集計行(i行, en.様式第二_集計_列.限度額管理対象単位数) = CStr(対象)
        集計行(i行, en.様式第二_集計_列.限度額管理対象外単位数) = CStr(対象外)
        集計行(i行, en.様式第二_集計_列.保険単位数合計) = CStr(対象 + 対象外)
        集計行(i行, en.様式第二_集計_列.単位数単価) = CStr(c地域区分_単価.f_Get地域区分_単価(i種類, o.地域区分))
        集計行(i行, en.様式第二_集計_列.保険請求額) = CStr(o.公費計算用_データ.保険分請求額)
        ' The calculation leaves the user's share of the insured part (less what the funds claim) and each fund's claim and own payment on the row.
        集計行(i行, en.様式第二_集計_列.利用者負担額) = CStr(o.利用者負担額_保険対象分 - o.公費請求額(0) - o.公費請求額(1) - o.公費請求額(2))
        For n As Integer = 1 To 3
            Dim c As Integer = en.様式第二_集計_列.公費1単位数 + (n - 1) * 3
            集計行(i行, c) = CStr(o.公費含む区分支給限度基準内単位数(n) + o.公費含む区分支給限度対象外_単位数(n))
            集計行(i行, c + 1) = CStr(o.公費請求額(n - 1))
            集計行(i行, c + 2) = CStr(o.公費本人負担額(n - 1))
        Next
    End Sub

    ''' <summary>
    ''' The statements of the office's record as file records: per user the basic record (01) with
    ''' the totals of its total rows, the detail records (02) and the total records (10), each field
    ''' quoted. A short stay's total record carries its actual days as the short-stay days; its
    ''' planned days are not known here and stay empty.
    ''' </summary>
    Public Shared Sub MakeCSV_様式第二データ(ByVal is包括支援 As Boolean, ByVal i国保連_データ As cデータ_請求_国保連, ByRef o出力リスト As List(Of String))
        Dim 年月 As String = CStr(fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月))
        For Each r As cデータ_様式第二 In i国保連_データ.様式第二_リスト
            Dim 頭() As String = {r.交換情報識別番号, "", 年月, i国保連_データ.事業所番号, r.保険者番号, r.被保険者番号}
            Dim 合計(3, 2) As Integer
            For i As Integer = 0 To r.集計行数 - 1
                合計(0, 0) += fc.ToInt(r.集計行(i, en.様式第二_集計_列.保険単位数合計), False)
                合計(0, 1) += fc.ToInt(r.集計行(i, en.様式第二_集計_列.保険請求額), False)
                合計(0, 2) += fc.ToInt(r.集計行(i, en.様式第二_集計_列.利用者負担額), False)
                For n As Integer = 1 To 3
                    For k As Integer = 0 To 2
                        合計(n, k) += fc.ToInt(r.集計行(i, en.様式第二_集計_列.公費1単位数 + (n - 1) * 3 + k), False)
                    Next
                Next
            Next
            Dim 基本 As New List(Of String) From {
                r.公費負担者番号(0), r.公費受給者番号(0), r.公費負担者番号(1), r.公費受給者番号(1), r.公費負担者番号(2), r.公費受給者番号(2),
                日付(r.生年月日), cデータ_請求_国保連.伝送編集_性別コード(r.性別), cデータ_請求_国保連.伝送編集_要介護状態区分(r.要介護状態区分), "1",
                日付(r.認定有効期間_開始), 日付(r.認定有効期間_終了), r.居宅サービス計画_作成区分コード, r.居宅サービス計画_事業所番号,
                日付(r.開始年月日), 日付(r.中止年月日), r.中止理由, "", "", "", "", "",
                CStr(r.保険給付率), 給付率(r.公費給付率(0)), 給付率(r.公費給付率(1)), 給付率(r.公費給付率(2)),
                CStr(合計(0, 0)), CStr(合計(0, 1)), CStr(合計(0, 2)), "0", "0", "0"}
            For n As Integer = 1 To 3
                基本.AddRange(New String() {CStr(合計(n, 0)), CStr(合計(n, 1)), CStr(合計(n, 2)), "0", "0", "0"})
            Next
            o出力リスト.Add(CSV行(頭, "01", 基本))
            For i As Integer = 0 To r.明細行数 - 1
                Dim 明細 As New List(Of String)
                For Each c As en.様式第二_明細_列 In {en.様式第二_明細_列.サービス種類コード, en.様式第二_明細_列.サービスコード, en.様式第二_明細_列.単位数,
                        en.様式第二_明細_列.回数または日数, en.様式第二_明細_列.公費1回数または日数, en.様式第二_明細_列.公費2回数または日数, en.様式第二_明細_列.公費3回数または日数,
                        en.様式第二_明細_列.サービス単位数, en.様式第二_明細_列.公費1対象サービス単位数, en.様式第二_明細_列.公費2対象サービス単位数, en.様式第二_明細_列.公費3対象サービス単位数,
                        en.様式第二_明細_列.摘要}
                    明細.Add(r.明細行(i, c))
                Next
                o出力リスト.Add(CSV行(頭, "02", 明細))
            Next
            For i As Integer = 0 To r.集計行数 - 1
                Dim 集計 As New List(Of String) From {
                    r.集計行(i, en.様式第二_集計_列.サービス種類コード), r.集計行(i, en.様式第二_集計_列.サービス実日数),
                    r.集計行(i, en.様式第二_集計_列.計画単位数), r.集計行(i, en.様式第二_集計_列.限度額管理対象単位数),
                    r.集計行(i, en.様式第二_集計_列.限度額管理対象外単位数), "",
                    If(Is短期入所(fc.ToInt(r.集計行(i, en.様式第二_集計_列.サービス種類コード), False)), r.集計行(i, en.様式第二_集計_列.サービス実日数), ""),
                    r.集計行(i, en.様式第二_集計_列.保険単位数合計), r.集計行(i, en.様式第二_集計_列.単位数単価),
                    r.集計行(i, en.様式第二_集計_列.保険請求額), r.集計行(i, en.様式第二_集計_列.利用者負担額)}
                For c As Integer = en.様式第二_集計_列.公費1単位数 To en.様式第二_集計_列.公費3本人負担額
                    集計.Add(r.集計行(i, c))
                Next
                For k As Integer = 1 To 12
                    集計.Add("")
                Next
                o出力リスト.Add(CSV行(頭, "10", 集計))
            Next
            For i As Integer = 0 To r.社福行数 - 1
                o出力リスト.Add(CSV行(頭, "12", New List(Of String) From {r.社会福祉法人行(i, en.様式第二_社会福祉法人_列.軽減率), r.社会福祉法人行(i, en.様式第二_社会福祉法人_列.サービス種類), r.社会福祉法人行(i, en.様式第二_社会福祉法人_列.利用者負担の総額), r.社会福祉法人行(i, en.様式第二_社会福祉法人_列.軽減額), r.社会福祉法人行(i, en.様式第二_社会福祉法人_列.軽減後利用者負担額), r.社会福祉法人行(i, en.様式第二_社会福祉法人_列.備考)}))
            Next
        Next
    End Sub

    Private Shared Function 日付(ByVal d As Date) As String
        If mAdo.isNullDate(d) Then Return ""
        Return fc.d日付関係.__西暦YYYYMMDD_内部用(d)
    End Function

    Private Shared Function 給付率(ByVal i As Integer) As String
        Return If(0 = i, "", CStr(i))
    End Function

    Private Shared Function CSV行(ByVal 頭() As String, ByVal 種別 As String, ByVal 項目 As List(Of String)) As String
        Dim all As New List(Of String)(頭)
        all(1) = 種別
        all.AddRange(項目)
        Return String.Join(",", all.ConvertAll(Function(v) """" & fc.s文字関係.Null2String(v) & """").ToArray())
    End Function
End Class
