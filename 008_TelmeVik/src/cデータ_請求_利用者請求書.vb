''' <summary>
''' Models one user's monthly invoice: its printed billing rows, its aggregated ancillary and
''' non-insured charge items, a day-by-service-type usage grid, and the public-funding and reduction
''' amounts that the total properties subtract. The provider header fields are Shared, so Init must
''' run for the billing month before any invoice is built or printed, and every instance reads the
''' same header until Init runs again. The total properties walk 行ごとの請求データ_リスト on each call,
''' filtering rows by heading/detail category and by detail-or-total kind. The two Add overloads
''' fold raw usage records into one item per charge. The nested comparers order invoices by the
''' Shared ソート順 and order items by code and then unit price.
''' </summary>
Public Class cデータ_請求_利用者請求書
    ''' <summary>
    ''' Shared header fields, filled by Init and read by every instance; calling Init again
    ''' overwrites them for all invoices.
    ''' </summary>
    Public Shared 請求対象年月 As Date
    Public Shared サービス提供_事業所番号 As String
    Public Shared サービス提供_事業所名称 As String
    Public Shared サービス提供_所在地_郵便番号 As String
    Public Shared サービス提供_所在地 As String
    Public Shared サービス提供_連絡先_電話番号 As String
    Public Shared 請求書_備考 As String
    Public Shared 領収書_備考 As String
    Public Shared ソート順 As en.印刷_ソート順
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Builds a debug label: the era year-month of the Shared billing month, then the name and user
    ''' key, then the billed total when the row list is set. The list is created per instance, so
    ''' the total is left out only if the list was reassigned to Nothing.
    ''' </summary>
    Public Function ToString() As String
        Dim str As String = ""
        str &= d日付関係.和暦YM(請求対象年月, False) & " "
        str &= 氏名 & "(" & FK_利用者 & ")"
        If Not 行ごとの請求データ_リスト Is Nothing Then
            str &= " 合計金額=" & 合計_請求額
        End If
        Return str
    End Function
    ''' <summary>
    ''' Linear search that returns the first invoice whose user key matches, or Nothing when none
    ''' matches or the list is empty; the list is only read.
    ''' </summary>
    Public Shared Function Find(ByRef i請求書_リスト As List(Of cデータ_請求_利用者請求書), ByVal iFK_利用者 As String) As cデータ_請求_利用者請求書
        For Each dt As cデータ_請求_利用者請求書 In i請求書_リスト
            If dt.FK_利用者 = iFK_利用者 Then
                Return dt
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' User-payable total. It adds 利用者負担額 from every row except medical home-nursing rows. For
    ''' medical home nursing, only the total rows are added, into a separate bucket that is rounded
    ''' once as a whole and then added. Public funding and reductions are then subtracted. Example:
    ''' non-medical rows 1000 and 500, 公費請求額 200, 社会福祉法人 reduction 100, other reductions 0, and an
    ''' insured number not starting with "H" gives 1500 plus the rounded medical bucket minus 300.
    ''' </summary>
    Public ReadOnly Property 合計_請求額() As Integer
        Get
            Dim ret1 As Integer = 0
            Dim 合計_医療保険負担 As Integer = 0
            With Me
                For Each dt As c請求_1行分_データ In Me.行ごとの請求データ_リスト
                    With dt
                        ' Detail rows in the medical home-nursing category are skipped; only their
                        ' total rows feed the medical bucket.
                        If .見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_医療訪問看護サービス Then
                            If .明細または合計 = en.利用者請求書_行区分.合計行 Then
                                合計_医療保険負担 += .利用者負担額
                            End If
                        Else
                            ret1 += .利用者負担額
                        End If
                    End With
                Next
                ' Rounding is applied to the summed medical amount, not to each row.
                ret1 += cデータ_医療_保険請求._p利用者負担額調整_四捨五入(合計_医療保険負担)
                ' Mid takes the first character. An empty insured number yields "", which is not
                ' "H", so it takes the full-deduction branch.
                If Mid(被保険者番号, 1, 1) <> "H" Then
                    ret1 -= (.公費請求額 + .負担軽減額_訪問介護 + .負担軽減額_全サービス種類 + .負担軽減額_社会福祉法人)
                Else
                    '介護保険分については、控除済みのため控除する必要がない
                    ret1 -= .負担軽減額_社会福祉法人
                End If
            End With
            Return ret1
        End Get
    End Property
    ''' <summary>
    ''' Sums the full self-pay column over every row, with no category or row-kind filter.
    ''' </summary>
    Public ReadOnly Property 合計_利用者負担額_全額自費分() As Integer
        Get
            Dim ret1 As Integer = 0
            With Me
                For Each dt As c請求_1行分_データ In Me.行ごとの請求データ_リスト
                    With dt
                        ret1 += .利用者負担額_全額自費分
                    End With
                Next
            End With
            Return ret1
        End Get
    End Property
    Public ReadOnly Property 合計_利用者負担額_保険請求分() As Integer
        Get
            ' Derived as a remainder, and each call re-walks the list four times. Example: total
            ' 10000, self-pay 1000, non-insured 2000, ancillary 500 gives 6500.
            Dim ret1 As Integer = Me.合計_請求額 - Me.合計_利用者負担額_全額自費分 - Me.合計_利用者_保険外課金分 - Me.合計_利用者_付帯サービス
            Return ret1
        End Get
    End Property
    Public ReadOnly Property 合計_利用者_保険外課金分() As Integer
        Get
            Dim ret1 As Integer = 0
            With Me
                For Each dt As c請求_1行分_データ In Me.行ごとの請求データ_リスト
                    With dt
                        ' Only rows headed as non-insured service details are counted here.
                        If .見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_保険外サービス Then
                            ret1 += .利用者負担額
                        End If
                    End With
                Next
            End With
            ' The food and residence social-welfare reductions for standalone and residence
            ' services lower this figure. That keeps it consistent with the 保険請求分 remainder above.
            ret1 -= (社福軽減_食費のみ_単独サービス + 社福軽減_居住費のみ_単独サービス + 社福軽減_食費のみ_居住サービス + 社福軽減_居住費のみ_居住サービス)
            Return ret1
        End Get
    End Property
    Public ReadOnly Property 合計_利用者_付帯サービス() As Integer
        Get
            Dim ret1 As Integer = 0
            With Me
                For Each dt As c請求_1行分_データ In Me.行ごとの請求データ_リスト
                    With dt
                        ' Only ancillary-service detail rows are counted here.
                        If .見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_付帯サービス Then
                            ret1 += .利用者負担額
                        End If
                    End With
                Next
            End With
            ' Only the two ancillary-service reductions apply to this subtotal.
            ret1 -= (社福軽減_食費のみ_付帯サービス + 社福軽減_居住費のみ_付帯サービス)
            Return ret1
        End Get
    End Property
    ''' <summary>
    ''' Sets the Shared header for a print run. The integer year-month becomes the first day of that
    ''' month. The office list is indexed by position, and its non-empty entries are counted. When
    ''' exactly one is non-empty, that office is used and its per-index individual name may override
    ''' the display name; otherwise the company's own office is used.
    ''' </summary>
    Public Shared Sub Init(ByVal i請求_対象年月 As Integer, ByVal iサービス事業所List() As String)
        請求対象年月 = d日付関係.西暦YM_Int2Date月初(i請求_対象年月)
        Dim 指定事業所数 As Integer = 0
        Dim 自社 As cデータ_登録_自社情報
        Dim 事業所 As cCashJigyosyo
        Dim 指定Index As Integer = 0
        Dim s事業所番号 As String
        ' 指定Index ends at the last non-empty position and is only used when the count is 1.
        ' Example: ("", "", "1234", "") gives a count of 1 and an index of 2, so office "1234" is
        ' used.
        For i As Integer = 0 To iサービス事業所List.Length - 1
            If "" <> iサービス事業所List(i) Then
                指定事業所数 += 1
                指定Index = i
            End If
        Next
        自社 = mCashManager.Get自社情報()
        s事業所番号 = 自社.FK_事業所番号
        ' With zero or several offices specified, the company's own office number stays in use.
        If 1 = 指定事業所数 Then
            s事業所番号 = iサービス事業所List(指定Index)
        End If
        事業所 = mCashManager.Get_サービス事業所情報_PK_Key(s事業所番号)
        With 事業所
            サービス提供_事業所番号 = .事業所番号
            サービス提供_事業所名称 = .正式名称
            ' Falls back to the short name when the formal name is empty.
            If "" = サービス提供_事業所名称 Then
                サービス提供_事業所名称 = .名称
            End If
            If 1 = 指定事業所数 Then
                ' The individual name replaces the office name only when it is non-empty.
                If "" <> .GetKobetuMeisyo(指定Index) Then
                    サービス提供_事業所名称 = .GetKobetuMeisyo(指定Index)
                End If
            End If
            サービス提供_所在地 = .住所_都道府県 & .住所_市区町村 & .住所_その他 & .住所_その他2
            サービス提供_所在地_郵便番号 = .住所_郵便番号
            ' The 〒 mark and a trailing space are added only to a non-empty postal code, so an
            ' empty code prints nothing.
            If "" <> サービス提供_所在地_郵便番号 Then
                サービス提供_所在地_郵便番号 = "〒" & サービス提供_所在地_郵便番号 & " "
            End If
            サービス提供_連絡先_電話番号 = .TEL
            請求書_備考 = 自社.請求_請求書備考
            領収書_備考 = 自社.請求_領収書備考
        End With
    End Sub
    ''' <summary>
    ''' One printed invoice row. 見出し明細情報区分 and 明細または合計 decide which of the outer total properties
    ''' include its amounts.
    ''' </summary>
    Public Class c請求_1行分_データ
        ''' <summary>
        ''' Category that the outer totals filter on: medical home nursing, non-insured, or
        ''' ancillary.
        ''' </summary>
        Public 見出し明細情報区分 As en.利用者請求書_見出し明細情報区分
        ''' <summary>
        ''' Detail versus total row. 合計_国保連請求額 and the medical bucket read only total rows.
        ''' </summary>
        Public 明細または合計 As en.利用者請求書_行区分
        Public サービス名称 As String
        Public 補足情報 As String
        Public 単位 As Integer
        Public 回数 As Integer
        Public 請求単位数 As Integer
        Public 単位数単価 As Double
        Public 保険請求額 As Integer
        Public 利用者負担額 As Integer
        Public 利用者負担額_保険対象分 As Integer
        Public 利用者負担額_全額自費分 As Integer
        Public Is回数を印刷しない As Boolean
        Public Is金額を印刷しない As Boolean

        Public 保険外サービス用_課金単位 As en.保険外サービス_課金単位
        Public 保険外サービス用_課金時間 As Integer
        Public 保険外サービス用_時間単価 As Integer
        Public 保険外サービス用_刻み単位 As Integer

        '公費の編集
        Public 医療_保険者番号 As String
        Public 医療_記号_番号 As String
        Public 医療_公費負担者番号 As String
        Public 医療_公費受給者番号 As String
        Public 医療_請求額 As Integer
        Public 医療_公費請求額 As Integer
        Public 医療_公費本人負担額 As Integer
        Public 医療_負担額減額 As Integer
        Public 医療_減額方法 As String
        Public 医療_減額単位 As String
        Public 医療_減額割合 As String
        Public 医療_保険種類 As String '国保・社保他
        Public 医療_利用者負担率 As Integer
        Public 医療_公費有無確認用_公費給付率１ As Integer
        Public 医療_公費有無確認用_公費請求額１ As Integer
        Public 医療_公費有無確認用_公費給付率２ As Integer
        Public 医療_公費有無確認用_公費請求額２ As Integer

        Public TMS_介護保険_別表_合計行 As c請求_基本
        Public TMS_介護保険_処遇改善加算などの超過分_合計単位数 As Integer
        Public TMS_付帯または居住サービス As c付帯_保険外サービス_データ

        Public TMS_様式第七_サービス種類 As Integer
        Public TMS_様式第七_Is生保単独利用者 As Boolean
        Public TMS_様式第七_Is償還払い利用者 As Boolean

        Public TMS_訪問介護軽減_負担額分 As Integer   '軽減額を計算時に相殺した場合、その額を表示

        Public TMS_社福軽減_介護保険_負担額分 As Integer    '軽減額を計算時に相殺した場合、その額を表示
        Public TMS_社福軽減_食費_負担額分 As Integer    '軽減額を計算時に相殺した場合、その額を表示
        Public TMS_社福軽減_居住費_負担額分 As Integer    '軽減額を計算時に相殺した場合、その額を表示

        Public TMS_給付率軽減_介護保険_負担額分 As Integer  '軽減額を計算時に相殺した場合、その額を表示
        Public Function ToString() As String
            Return サービス名称
        End Function
    End Class
    ''' <summary>
    ''' One aggregated charge line: a code, a unit price, a count, and an amount, plus
    ''' per-service-type counts and the social-welfare food and residence reduction amounts for the
    ''' reduced units.
    ''' </summary>
    Public Class c付帯_保険外サービス_データ
        Public 保険外サービスコード As String
        Public サービス名称 As String
        Public 個数 As Integer
        Public 単価 As Integer
        Public 金額 As Integer
        ''' <summary>
        ''' 100 slots (0 to 99), indexed by service type number.
        ''' </summary>
        Public サービス種類別_個数(99) As Integer
        Public 月単位で日割り日数 As Integer
        Public Is医療費控除に含める As Boolean
        Public Is回数を印刷しない As Boolean
        Public 回数の単位 As String

        Public コメント As String
        Public サービス種類 As Integer
        Public 社福軽減_個数 As Integer
        Public 社福軽減_食費_軽減金額 As Integer
        Public 社福軽減_居住費_軽減金額 As Integer
        Public Overloads Function ToString() As String
            Dim ret1 As String = ""
            ret1 &= 保険外サービスコード & " " & サービス名称
            ret1 &= " " & Format(個数, "##0") & "個" & " × " & Format(単価, "##0") & "円 ＝ " & Format(金額, "#,##0") & "円"
            Return ret1
        End Function
        ''' <summary>
        ''' Folds one residence-usage record into the list. A record merges into an existing item
        ''' only when the prefixed code, unit price and comment all match. Otherwise a new item is
        ''' added, but only for the rent code or a paid service found by Find with a non-empty code;
        ''' any other record is not added.
        ''' </summary>
        Public Shared Sub Add(ByVal kd As cデータ_居住利用, ByRef o付帯_保険外サービス_リスト As List(Of c付帯_保険外サービス_データ), is社会福祉法人軽減対象 As Boolean)
            Dim f_登録済み As Boolean = False
            ' The stored key carries a "//" prefix, while Find below is called with the bare code.
            Dim sSearchKey As String = "//" & kd.課金コード
            For Each dt As c付帯_保険外サービス_データ In o付帯_保険外サービス_リスト
                With dt
                    If .保険外サービスコード = sSearchKey AndAlso .単価 = kd.単価 AndAlso .コメント = kd.コメント Then
                        .個数 += kd.個数
                        If is社会福祉法人軽減対象 Then
                            .社福軽減_個数 += kd.個数
                        End If
                        ' On merge, the amount is recomputed as price times count (3 units at 500
                        ' gives 1500), and the reductions are recomputed from this record's
                        ' per-unit targets times the reduced count.
                        .金額 = .単価 * .個数
                        ' The counter for the item's stored service type is bumped by one per
                        ' merged record, not by the record's unit count.
                        .サービス種類別_個数(.サービス種類) += 1
                        .社福軽減_食費_軽減金額 = kd._社福_食費のみ_対象金額 * .社福軽減_個数
                        .社福軽減_居住費_軽減金額 = kd._社福_居住費のみ_対象金額 * .社福軽減_個数
                        f_登録済み = True
                        Exit For
                    End If
                End With
            Next
            If Not f_登録済み Then
                Dim dt3 As New cデータ_請求_利用者請求書.c付帯_保険外サービス_データ()
                With dt3
                    .保険外サービスコード = sSearchKey
                    Dim k As cデータ_登録_有料サービス = cデータ_登録_有料サービス.Find(kd.課金コード)
                    If cデータ_登録_有料サービス.家賃コード = kd.課金コード OrElse "" <> k.課金コード Then
                        ' Rent uses the record's own name and never prints a count.
                        If cデータ_登録_有料サービス.家賃コード = kd.課金コード Then
                            .サービス名称 = kd.課金名称
                            .Is回数を印刷しない = True
                            .回数の単位 = ""
                        Else
                            .サービス名称 = k._p利用者請求書用課金名称
                            .回数の単位 = "回"
                            ' The count unit is chosen from the charge unit text: 日 if it contains
                            ' 日, else 月 if it contains 月, else 回. It is blanked when counts are
                            ' not printed.
                            If InStr(k.課金単位, "日") > 0 Then
                                .回数の単位 = "日"
                            Else
                                If InStr(k.課金単位, "月") > 0 Then
                                    .回数の単位 = "月"
                                End If
                            End If
                            .Is回数を印刷しない = k.回数を印刷しない
                            If .Is回数を印刷しない Then
                                .回数の単位 = ""
                            End If
                        End If
                        .単価 = kd.単価
                        .個数 = kd.個数
                        If is社会福祉法人軽減対象 Then
                            .社福軽減_個数 = kd.個数
                        End If
                        ' A new item takes the record's own amount rather than price times count.
                        .金額 = kd._金額
                        ' Prorated days are kept only when the service has a per-day price set;
                        ' otherwise they are 0.
                        If Not k.Is日割り単価_未設定() Then
                            .月単位で日割り日数 = kd.居住日数
                        Else
                            .月単位で日割り日数 = 0
                        End If
                        .コメント = kd.コメント
                        .サービス種類 = kd._最新_請求サービス種類
                        .サービス種類別_個数(.サービス種類) = 1
                        .Is医療費控除に含める = False
                        .社福軽減_食費_軽減金額 = kd._社福_食費のみ_対象金額 * .社福軽減_個数
                        .社福軽減_居住費_軽減金額 = kd._社福_居住費のみ_対象金額 * .社福軽減_個数
                        o付帯_保険外サービス_リスト.Add(dt3)
                    End If
                End With
            End If
        End Sub
        ''' <summary>
        ''' Folds the non-insured charges attached to one monthly schedule row into the list. The 7X
        ''' split rows are skipped, so their charges are not counted twice alongside their main
        ''' rows.
        ''' </summary>
        Public Shared Sub Add(ByVal md As c月間DB_データ, ByRef o付帯_保険外サービス_リスト As List(Of c付帯_保険外サービス_データ), is社会福祉法人軽減対象 As Boolean)
            If md.Is地域密着型_7X_減算独立行 OrElse md.Is地域密着型_7X_初期加算行 Then
                Exit Sub
            End If
            '保険外サービス 
            Dim ar1() As String = Split(Replace(md.課金情報_リスト, "&r_", vbCr), vbCr)
            For Each sItemList As String In ar1
                Dim asItemList() As String = Split(sItemList, vbTab)
                asItemList = fc.s文字関係.RedimPreserve(asItemList, 1)
                ' Entries with an empty code field are ignored.
                If "" <> asItemList(1) Then
                    Dim f_登録済み As Boolean = False
                    For Each dt As c付帯_保険外サービス_データ In o付帯_保険外サービス_リスト
                        With dt
                            Dim k As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(dt.保険外サービスコード)
                            ' Merging here matches on code only; each occurrence adds one unit and
                            ' recomputes the amount as price times count.
                            If .保険外サービスコード = asItemList(1) Then
                                .個数 += 1
                                If is社会福祉法人軽減対象 Then
                                    .社福軽減_個数 += 1
                                End If
                                .金額 = .単価 * .個数
                                .サービス種類別_個数(fc.ToInt(md.対象_サービス種類, False)) += 1
                                f_登録済み = True
                                Exit For
                            End If
                        End With
                    Next
                    If f_登録済み Then
                        Continue For
                    End If

                    Dim dt3 As New cデータ_請求_利用者請求書.c付帯_保険外サービス_データ()
                    With dt3
                        .保険外サービスコード = asItemList(1)
                        Dim k As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(dt3.保険外サービスコード)
                        ' New items are created only for registered codes whose relation to
                        ' care-insurance service type is 2; other codes are not added to the list.
                        If "" <> k.課金コード Then
                            If 2 = fc.ToInt(k.介護保険サービス種類との関連, False) Then
                                .サービス名称 = k.課金名称
                                .単価 = k.金額
                                .個数 = 1
                                If is社会福祉法人軽減対象 Then
                                    .社福軽減_個数 = .個数
                                End If
                                .金額 = k.金額
                                .サービス種類別_個数(fc.ToInt(md.対象_サービス種類, False)) = 1
                                .Is回数を印刷しない = k.回数を印刷しない
                                .回数の単位 = "回"
                                If .Is回数を印刷しない Then
                                    .回数の単位 = ""
                                End If
                                .Is医療費控除に含める = k.医療費控除の対象とする
                                ' A reduction flag of 2 puts the whole amount into the food
                                ' reduction, and 3 puts it into the residence reduction; any other
                                ' value gives 0 for both.
                                .社福軽減_食費_軽減金額 = IIf(fc.ToInt(k.社会福祉法人軽減の対象とする, False) = 2, .金額, 0)
                                .社福軽減_居住費_軽減金額 = IIf(fc.ToInt(k.社会福祉法人軽減の対象とする, False) = 3, .金額, 0)
                                .サービス種類 = md.Intサービス種類
                                o付帯_保険外サービス_リスト.Add(dt3)
                            Else
                                Dim ri As cCashRiyosya = mCashManager.Get利用者情報(md.FK_利用者)
                            End If
                        End If
                    End With
                End If
            Next
        End Sub
        ''' <summary>
        ''' Total of item amounts; an empty list gives 0.
        ''' </summary>
        Public Shared Function Sum(ByRef o付帯_保険外サービス_リスト As List(Of c付帯_保険外サービス_データ)) As Integer
            Dim ret1 As Integer = 0
            For Each dt As c付帯_保険外サービス_データ In o付帯_保険外サービス_リスト
                With dt
                    ret1 += .金額
                End With
            Next
            Return ret1
        End Function
    End Class
    ''' <summary>
    ''' Orders invoices by the Shared ソート順. Nothing sorts before any invoice. Name order compares
    ''' normalized kana. Payment order first compares the payment method (only when the list print
    ''' supports it), then kana. Every other setting compares insurer number, then insured number.
    ''' </summary>
    Public Class ソート_利用者請求書
        Implements IComparer(Of cデータ_請求_利用者請求書)

        Public Function Compare(x As cデータ_請求_利用者請求書, y As cデータ_請求_利用者請求書) As Integer Implements System.Collections.Generic.IComparer(Of cデータ_請求_利用者請求書).Compare
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x Is Nothing AndAlso Not (y Is Nothing) Then
                Return -1
            ElseIf Not (x Is Nothing) AndAlso y Is Nothing Then
                Return 1
            End If
            If ソート順 = en.印刷_ソート順.氏名順 Then
                Dim s1 As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(x.氏名_カナ)
                Dim s2 As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(y.氏名_カナ)

                ' Kana ties fall through to return 0, so equal names keep no defined order.
                If 0 > StrComp(s1, s2) Then
                    Return -1
                ElseIf 0 < StrComp(s1, s2) Then
                    Return 1
                End If

            ElseIf ソート順 = en.印刷_ソート順.利用者請求書_お支払い方法順 Then
                If c印刷_利用者請求_一覧表.Is支払方法_対応 Then
                    If x.請求_お支払い方法 < y.請求_お支払い方法 Then
                        Return -1
                    ElseIf x.請求_お支払い方法 > y.請求_お支払い方法 Then
                        Return 1
                    End If
                End If
                Dim s1 As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(x.氏名_カナ)
                Dim s2 As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(y.氏名_カナ)

                If 0 > StrComp(s1, s2) Then
                    Return -1
                ElseIf 0 < StrComp(s1, s2) Then
                    Return 1
                End If
            Else
                ' Numbers are compared as strings, so "10" sorts before "9" unless both have the
                ' same width.
                If x.保険者番号 < y.保険者番号 Then
                    Return -1
                ElseIf x.保険者番号 > y.保険者番号 Then
                    Return 1
                End If

                If x.被保険者番号 < y.被保険者番号 Then
                    Return -1
                ElseIf x.被保険者番号 > y.被保険者番号 Then
                    Return 1
                End If
            End If
            Return 0
        End Function
    End Class
    ''' <summary>
    ''' Orders charge items by code, then by unit price, with Nothing first.
    ''' </summary>
    Public Class ソート_付帯_保険外サービス_データ
        Implements IComparer(Of cデータ_請求_利用者請求書.c付帯_保険外サービス_データ)

        Public Function Compare(x As cデータ_請求_利用者請求書.c付帯_保険外サービス_データ, y As cデータ_請求_利用者請求書.c付帯_保険外サービス_データ) As Integer Implements System.Collections.Generic.IComparer(Of cデータ_請求_利用者請求書.c付帯_保険外サービス_データ).Compare
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x Is Nothing AndAlso Not (y Is Nothing) Then
                Return -1
            ElseIf Not (x Is Nothing) AndAlso y Is Nothing Then
                Return 1
            End If

            If x.保険外サービスコード < y.保険外サービスコード Then
                Return -1
            ElseIf x.保険外サービスコード > y.保険外サービスコード Then
                Return 1
            End If

            If x.単価 < y.単価 Then
                Return -1
            ElseIf x.単価 > y.単価 Then
                Return 1
            End If

            Return 0
        End Function
    End Class


    ''' <summary>
    ''' Selects which service types f_Getサービス利用日 looks at for a day.
    ''' </summary>
    Public Enum en印刷マーク_サービス種類別
        全サービス種類 = 0
        居宅サービスのみ = 1
        医療訪問看護のみ = 2
    End Enum
    ''' <summary>
    ''' Marks the schedule row's service type and day of month in the usage grid. Welfare equipment,
    ''' night-visit base rows and 7X split rows are skipped, as are rows whose type has no
    ''' print-target office or a different one. The office list must be long enough to index by this
    ''' row's service type.
    ''' </summary>
    Public Sub m_Setサービス利用日(ByVal iスケジュール As c月間DB_データ, ByVal i印刷指定_サービス事業所List() As String)
        If iスケジュール.Is福祉用具 Then
            Exit Sub
        End If
        If iスケジュール.Is夜間訪問_基本 Then
            Exit Sub
        End If
        If iスケジュール.Is地域密着型_7X_初期加算行 Then
            Exit Sub
        End If
        If iスケジュール.Is地域密着型_7X_減算独立行 Then
            Exit Sub
        End If
        If "" = i印刷指定_サービス事業所List(iスケジュール.Intサービス種類) OrElse i印刷指定_サービス事業所List(iスケジュール.Intサービス種類) <> iスケジュール.FK_サービス事業所 Then
            Exit Sub
        End If

        Dim i As Integer = iスケジュール.Intサービス種類
        ' The day of month (1 to 31) is used directly as the second index.
        Me.pサービス利用日リスト(i, d日付関係.日付D_Int(iスケジュール.サービス開始日時)) = True
    End Sub
    ''' <summary>
    ''' Bounds are 0 to 100 for service type and 0 to 31 for day.
    ''' </summary>
    Public pサービス利用日リスト(100, 31) As Boolean
    ''' <summary>
    ''' Runs only when the medical home-nursing debug flag is on, and skips terminal-care and
    ''' information-provision charges. It builds a temporary schedule row with the medical
    ''' home-nursing type, the same start time, and the office taken from the print-target list,
    ''' then lets the other overload apply its filters and mark the day.
    ''' </summary>
    Public Sub m_Setサービス利用日(ByVal iスケジュール As c医療_月間DB_データ, ByVal i印刷指定_サービス事業所List() As String)
        If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
            If iスケジュール._療養費区分 = c医療_月間DB_データ.en療養費区分.ターミナルケア療養費 OrElse iスケジュール._療養費区分 = c医療_月間DB_データ.en療養費区分.情報提供療養費 Then
                Exit Sub
            End If
            Dim md As New c月間DB_データ
            md.対象_サービス種類 = en.介護保険サービス種類.医療訪問看護
            md.サービス開始日時 = iスケジュール.サービス開始日時
            md.FK_サービス事業所 = i印刷指定_サービス事業所List(en.介護保険サービス種類.医療訪問看護)
            m_Setサービス利用日(md, i印刷指定_サービス事業所List)
        End If
    End Sub
    ''' <summary>
    ''' Reports whether any selected service type was used on the day, returning at the first hit.
    ''' Only types 0 to 98 are scanned. The default selection excludes medical home nursing.
    ''' </summary>
    Public Function f_Getサービス利用日(ByVal i日付 As Integer, Optional ByVal i印刷マーク_サービス種類 As cデータ_請求_利用者請求書.en印刷マーク_サービス種類別 = en印刷マーク_サービス種類別.居宅サービスのみ) As Boolean
        For i_sybs As Integer = 0 To 98
            If i印刷マーク_サービス種類 = en印刷マーク_サービス種類別.全サービス種類 OrElse (i印刷マーク_サービス種類 = en印刷マーク_サービス種類別.居宅サービスのみ AndAlso i_sybs <> en.介護保険サービス種類.医療訪問看護) OrElse (i印刷マーク_サービス種類 = en印刷マーク_サービス種類別.医療訪問看護のみ AndAlso i_sybs = en.介護保険サービス種類.医療訪問看護) Then
                If Me.pサービス利用日リスト(i_sybs, i日付) Then
                    Return True
                End If
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Sums the insurance-claim amount of every total row, whatever its category; detail rows are
    ''' ignored.
    ''' </summary>
    Public ReadOnly Property 合計_国保連請求額() As Integer
        Get
            Dim ret1 As Integer = 0
            With Me
                For Each dt As c請求_1行分_データ In Me.行ごとの請求データ_リスト
                    With dt
                        If .明細または合計 = en.利用者請求書_行区分.合計行 Then
                            ret1 += .保険請求額
                        End If
                    End With
                Next
            End With
            Return ret1
        End Get
    End Property

    Public FK_利用者 As String
    Public 氏名 As String
    Public 氏名_カナ As String
    Public 保険者番号 As String
    Public 被保険者番号 As String
    Public TMS_有効フラグ As Boolean
    Public TMS_申請区分 As String
    Public TMS_実績状態 As String
    Public Is居住者 As Boolean
    Public 請求書送付先_宛名 As String
    Public 請求書送付先_郵便番号 As String
    Public 請求書送付先_住所1 As String
    Public 請求書送付先_住所2 As String
    Public 請求_お支払い方法 As String
    Public 支援事業者_事業所番号 As String
    Public 支援事業者_事業所名称 As String
    Public Is医療訪問看護あり As Boolean
    Public Is医療費控除対象_サービス種類を含む As Boolean
    Public Is通所リハ_あり As Boolean

    ''' <summary>
    ''' Both lists are created per instance, so the total properties can iterate them on a fresh
    ''' invoice and get 0.
    ''' </summary>
    Public 行ごとの請求データ_リスト As New List(Of c請求_1行分_データ)
    Public 付帯_保険外サービス_リスト As New List(Of cデータ_請求_利用者請求書.c付帯_保険外サービス_データ)

    Public 医療費控除額 As Integer
    Public 医療費控除額_訪問介護_生活援助のみ As Integer
    ''' <summary>
    ''' Per-service-type breakdown arrays for medical deduction printing, 100 slots each (0 to 99).
    ''' </summary>
    Public 医療費控除額_内訳印刷用_サービス種類別医療費控除額(99) As Integer
    Public 医療費控除額_内訳印刷用_サービス種類別医療費控除額_全額自費分(99) As Integer
    Public 医療費控除額_内訳印刷用_サービス種類別医療費控除額_公費負担分(99) As Integer
    Public 医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_訪問介護_減額分(99) As Integer
    Public 医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_社会福祉法人_減額分(99) As Integer
    Public 医療費控除額_内訳印刷用_サービス種類別医療費控除額_負担額制度_給付率_減額分(99) As Integer
    Public 医療費控除額_負担額制度1_率情報 As String
    Public 医療費控除額_負担額制度2_率情報 As String
    Public 医療費控除額_負担額制度3_率情報 As String

    ''' <summary>
    ''' 公費請求額 and the three 負担軽減額 fields are subtracted in 合計_請求額; for insured numbers starting with
    ''' "H", only the 社会福祉法人 one is subtracted.
    ''' </summary>
    Public 公費請求額 As Integer
    Public 公費本人負担額 As Integer
    Public 負担軽減額_訪問介護 As Integer
    Public 負担軽減額_社会福祉法人 As Integer
    Public 負担軽減額_全サービス種類 As Integer
    Public 社福軽減_利用者負担分_軽減率 As Integer
    Public 社福軽減_利用者負担分_対象サービス種類(99) As Boolean
    Public 社福軽減_利用者負担分_軽減額 As Integer
    Public 社福軽減_食費のみ_軽減率 As Integer
    Public 社福軽減_食費のみ_軽減額 As Integer
    ''' <summary>
    ''' The 付帯, 居住 and 単独 food and residence reductions are subtracted by the ancillary and
    ''' non-insured subtotal properties.
    ''' </summary>
    Public 社福軽減_食費のみ_付帯サービス As Integer
    Public 社福軽減_食費のみ_居住サービス As Integer
    Public 社福軽減_食費のみ_単独サービス As Integer
    Public 社福軽減_食費のみ_医療費控除の対象_付帯サービス As Integer
    Public 社福軽減_食費のみ_医療費控除の対象_単独サービス As Integer
    Public 社福軽減_居住費のみ_軽減率 As Integer
    Public 社福軽減_居住費のみ_軽減額 As Integer
    Public 社福軽減_居住費のみ_付帯サービス As Integer
    Public 社福軽減_居住費のみ_居住サービス As Integer
    Public 社福軽減_居住費のみ_単独サービス As Integer
    Public 社福軽減_居住費のみ_医療費控除の対象_付帯サービス As Integer
    Public 社福軽減_居住費のみ_医療費控除の対象_単独サービス As Integer
    Public 減額認定_利用者負担助成_軽減率 As Integer
    Public 減額認定_利用者負担助成_対象サービス種類(99) As Boolean
End Class
