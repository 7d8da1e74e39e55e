''' <summary>
''' Converts a list of per-user billing results into flat sales rows for upload, writes those rows
''' out as CSV lines, and reads CSV lines back into rows. The constructor stores the cloud ID and
''' the billing list and builds every row at once, so the read-only list and count properties are
''' ready as soon as New returns. For each user, a header record carries the shared identity fields,
''' and each billing line gets its own clone of it, filled according to the line's kind.
''' Medical-nursing and special-resident rows are collected in side lists and merged into the main
''' list, next to rows of the same user. The CSV writer and reader both walk the nested record's
''' public fields by reflection, so its field names form the column headers, and the unit price is
''' held in hundredths.
''' </summary>
Public Class cデータ_TMS_アップロード用_売上情報データ
    Private m認証_クラウドID As String
    ''' <summary>
    ''' This initial instance is replaced by the constructor with the caller's list reference, so
    ''' the billing results are read, never copied.
    ''' </summary>
    Private m請求計算結果_利用者リスト As New List(Of cデータ_請求_利用者請求書)

    ''' <summary>
    ''' Holds the lines from the most recent call to f_MakeTMS_CSVファイル_行イメージ, which overwrites it
    ''' each time.
    ''' </summary>
    Private mアップロード用CSVデータ As New List(Of String)       'lst_TMS_アップロード用CSVデータ 

    ''' <summary>
    ''' Filled by the constructor. The property below hands out this same List instance, so callers
    ''' that add or remove items change the stored rows and the count.
    ''' </summary>
    Private m利用者請求書_TMPアップロード用_売上情報データ_リスト As New List(Of cTMS_売上情報データ)
    Public ReadOnly Property 利用者請求書_TMPアップロード用_売上情報データ_リスト() As List(Of cTMS_売上情報データ)
        Get
            Return m利用者請求書_TMPアップロード用_売上情報データ_リスト
        End Get
    End Property

    ''' <summary>
    ''' One output row. Only its public fields become CSV columns, in whatever order GetFields
    ''' returns them. The two auto-properties below have non-public backing fields, so they are
    ''' neither written to CSV nor copied by Clone.
    ''' </summary>
    Public Class cTMS_売上情報データ
        ''' <summary>
        ''' The numeric values are what the builder stores in the string field レコード区分 and what the
        ''' post-pass compares against (7 and 12). The CSV writer turns them into names.
        ''' </summary>
        Public Enum enレコード区分 As Integer
            不明 = 0
            介護保険 = 1
            特定入所者サービス費 = 2
            特定治療 = 3
            特別療養費 = 4
            医療 = 5
            付帯 = 6
            保険外 = 7
            居住 = 8
            ショートステイ30日超 = 9
            介護保険_明細 = 10
            医療_明細 = 11
            医療費控除額 = 12

        End Enum

        Public クラウドID As String
        Public FK_利用者 As String
        Public 利用者名 As String
        ''' <summary>
        ''' Year and month as six characters, e.g. "201603", cut from an eight-digit date by the
        ''' builder.
        ''' </summary>
        Public 対象年月 As String
        Public 事業所番号 As String
        Public FK_事業所 As String
        Public 保険者番号 As String
        Public 被保険者番号 As String
        ''' <summary>
        ''' "1" when the billing record's TMS flag is set, otherwise an empty string.
        ''' </summary>
        Public 有効フラグ As String
        Public 実績状態 As String
        Public 申請区分 As String
        Public 利用者負担段階 As String
        ''' <summary>
        ''' The builder assigns enum members here, and readers parse the text back with fc.ToInt, so
        ''' it normally holds the enum's number as text.
        ''' </summary>
        Public レコード区分 As String   'クラウド用データです
        Public サービス種類 As Integer
        Public コード As String
        Public 名称 As String
        Public 回数 As Integer
        Public 請求単位数 As Integer
        ''' <summary>
        ''' Stored in hundredths so that fractional prices fit an Integer: 10.72 is held as 1072,
        ''' and ToString and the CSV writer divide by 100 again.
        ''' </summary>
        Public 単位数単価 As Integer
        Public 特定入所者サービス費施設負担額 As Integer

        Public 費用総額 As Integer    '請求額
        Public 保険請求額 As Integer
        Public 公費負担額 As Integer
        Public 利用者負担額 As Integer
        Public 公費本人負担額 As Integer     '2016.3.26、対応
        Public 限度額超過分金額 As Integer   '2016.3.26、対応
        Public 社福軽減分 As Integer  '201.3.26、追加
        Public 制度３軽減分 As Integer  '201.3.26、追加
        Public 利用者分総額 As Integer  '201.3.26、追加
        ''' <summary>
        ''' Built by appending one "1" or "0" per day for days 1 to 31, giving a 31-character string
        ''' when it starts empty.
        ''' </summary>
        Public サービス利用日リスト As String
        Public ReadOnly Property _pレコード区分() As enレコード区分
            Get
                ' Parses the stored text with fc.ToInt and casts it to the enum.
                Return fc.ToInt(レコード区分, False)
            End Get
        End Property
        ''' <summary>
        ''' Shallow copy driven by reflection over public fields. Every field is a String or an
        ''' Integer, so the copy and the original can be edited independently afterwards. The
        ''' builder relies on this to derive many rows from one user header.
        ''' </summary>
        Public Shared Function Clone(ByVal iOrgデータ As cTMS_売上情報データ) As cTMS_売上情報データ
            Dim wTMP As New cTMS_売上情報データ

            For Each wF As System.Reflection.FieldInfo In iOrgデータ.GetType.GetFields()
                wF.SetValue(wTMP, wF.GetValue(iOrgデータ))
            Next

            Return wTMP

        End Function
        Public Property _pアップロード日時 As DateTime
        Public Property _p実行結果 As String

        ''' <summary>
        ''' True for the detail-style kinds 10, 11 and 12, and false for every other kind, including
        ''' unparsable text, which fc.ToInt turns into a number outside that set.
        ''' </summary>
        Public Function is明細系レコード() As Boolean
            If fc.ToInt(レコード区分, False) = enレコード区分.介護保険_明細 OrElse fc.ToInt(レコード区分, False) = enレコード区分.医療_明細 OrElse fc.ToInt(レコード区分, False) = enレコード区分.医療費控除額 Then
                Return True
            End If

            Return False
        End Function

        ''' <summary>
        ''' Declared Overloads, not Overrides, so this text is produced only when the method is
        ''' called through this type, not through an Object reference. A price of 1072 appears as
        ''' "10.72".
        ''' </summary>
        Public Overloads Function ToString() As String
            Dim wStr As String = ""
            wStr &= 利用者名 & "(" & FK_利用者 & ")"
            wStr &= " 事No." & 事業所番号 & "(" & FK_事業所 & ")"
            wStr &= " " & 保険者番号 & "-" & 被保険者番号
            wStr &= " 区分:【" & _pレコード区分.ToString & "】"
            wStr &= " サ：" & Format(サービス種類, "00")
            wStr &= " (" & コード & ")" & 名称
            wStr &= " " & Format(回数, "000")
            wStr &= " × " & Format(請求単位数, "#,##0")
            wStr &= " × " & Format(単位数単価 / 100, "#0.00")
            wStr &= " = "
            wStr &= " 費用総額:" & Format(費用総額, "#,##0") & "円"
            wStr &= " 利用者分総額:" & Format(利用者分総額, "#,##0") & "円"
            wStr &= " 保険分:" & Format(保険請求額, "#,##0") & "円"
            wStr &= " 利用者負担内訳:" & "保険" & Format(利用者負担額, "#,##0")
            wStr &= "+ 公本" & Format(公費本人負担額, "#,##0")
            wStr &= "+ " & "●超過●" & Format(限度額超過分金額, "#,##0")
            ' The reduction total adds the public-expense amount to both reduction fields,
            ' matching the terms that the care-insurance assertion adds on top of the user total.
            wStr &= " 軽減分総額:" & Format(公費負担額 + 社福軽減分 + 制度３軽減分, "#,##0") & "円"

            Return wStr
        End Function

    End Class


    ''' <summary>
    ''' Construction does all of the conversion work, so any lookup failure raised inside the
    ''' builder surfaces from New.
    ''' </summary>
    Public Sub New(ByVal i認証_クラウドID As String, ByVal i請求計算結果_利用者リスト As List(Of cデータ_請求_利用者請求書))
        m認証_クラウドID = i認証_クラウドID
        m請求計算結果_利用者リスト = i請求計算結果_利用者リスト

        '編集はここで、表示月のマスタデータを使う。
        '(１) 請求計算結果から、クラウド用売上情報データへの変換処理
        f_createアップロード用_売上情報データ作成()

    End Sub

    Public ReadOnly Property _pアップロード用_データ_Count() As Integer
        Get
            Return m利用者請求書_TMPアップロード用_売上情報データ_リスト.Count
        End Get
    End Property

    ''' <summary>
    ''' Resolves the service type for incidental, non-insurance and residential rows. A zero type
    ''' falls back to the default, and a zero default becomes 99. The user's insurance card at the
    ''' target date then decides the result. With no care-insured number, the type becomes 13 when
    ''' any medical insurance or public-expense entry exists, and otherwise stays as resolved. With
    ''' care insurance, the type is converted to its preventive or home-care counterpart, depending
    ''' on IsYobo.
    ''' </summary>
    Private Function f_setサービス種類_アップロード情報用(ByVal iFK_利用者 As String, ByVal iサービス種類 As Integer, ByVal i対象年月日 As Date, ByVal iデフォルトサービス種類 As Integer) As Integer
        Dim wサービス種類 As Integer
        Dim w利用者情報 As cCashRiyosya
        Dim w保険証情報 As cCashHokensyo
        Dim w公費情報_リスト As List(Of cデータ_利用者_医療保険_公費)
        Dim w医療保険_被保情報_リスト As List(Of cデータ_利用者_医療保険_被保)
        Const cサービス種類_特定入所者 = 99  '3段目１１(特定入所者) --> 99

        If 0 = iサービス種類 Then
            ' The parameter is ByVal, so replacing the default here affects only this call.
            If 0 = iデフォルトサービス種類 Then
                iデフォルトサービス種類 = cサービス種類_特定入所者
            End If

            iサービス種類 = iデフォルトサービス種類
        End If


        wサービス種類 = iサービス種類
        '履歴を考慮した利用者情報
        w利用者情報 = mCashManager.Get利用者情報(iFK_利用者)

        w保険証情報 = w利用者情報.GetHokensyoInf(i対象年月日, True, "")


        ' An empty insured number means that no care insurance card applies at the date, and the
        ' medical insurance and public-expense records are consulted instead.
        If "" = w保険証情報.HihoNo Then
            '自費なのに、介護データー（被保データ）がない場合は、処理は、利用者負担額のみが処理対象になる。
            w医療保険_被保情報_リスト = w利用者情報.GetHokensyoInf_IryoN(i対象年月日)
            w公費情報_リスト = w利用者情報.GetKohiInf_IryoN(i対象年月日, Date.MinValue, 190001)
            If w医療保険_被保情報_リスト Is Nothing OrElse 0 = w医療保険_被保情報_リスト.Count Then
                If w公費情報_リスト Is Nothing OrElse 0 = w公費情報_リスト.Count = True Then
                    ' Neither medical insurance nor public expense exists, so the type resolved
                    ' above (for example 99) is returned unchanged.
                    Return wサービス種類
                    '利用者負担額あり、該当保険証なし、該当公費あり
                Else
                    wサービス種類 = 13
                End If
            Else
                '利用者負担額あり、該当保険証あり
                wサービス種類 = 13
            End If

        Else
            ' Example: a home-care type for a user whose card is marked preventive goes through
            ' Get居宅To予防_サービス種類, and otherwise the reverse mapping is applied.
            If w保険証情報.IsYobo = True Then
                wサービス種類 = c請求_基本.Get居宅To予防_サービス種類(wサービス種類)
            Else
                wサービス種類 = c請求_基本.Get予防To居宅_サービス種類(wサービス種類)
            End If
        End If

        Return wサービス種類
    End Function


    ''' <summary>TMS_様式第七用の売上情報を作成する</summary>
    ''' <returns>異常:1以上(1:Log出力済)　正常:0</returns>
    ''' <remarks></remarks>
    Private Function f_createアップロード用_売上情報データ作成() As Integer
        ' Cleared first so that calling the builder again does not duplicate rows.
        m利用者請求書_TMPアップロード用_売上情報データ_リスト.Clear()

        ' Medical-nursing summary rows are held here and not in the main list, and are inserted
        ' next to each user's rows after the main loop.
        Dim w明細_医療分データ_リスト As New List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ)
        ' Special-resident rows collected by the helper calls below, which are merged after the
        ' loop.
        Dim w特定入所者サービス費_リスト As New List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ)

        Dim wTMS As cTMS_売上情報データ
        Dim w請求_利用者データ As cデータ_請求_利用者請求書
        Dim w対象年月 As String
        Dim w請求_1行分データ As cデータ_請求_利用者請求書.c請求_1行分_データ

        ' Alias for the current line's clone, used in the incidental, non-insurance and
        ' residential branches.
        Dim wTMS_明細外付帯 As cTMS_売上情報データ   '_付帯、明細外_保険
        Dim w対象日 As DateTime


        For Each w請求_利用者データ In m請求計算結果_利用者リスト
            ' A header record that is never added itself. Each produced row starts as a Clone of
            ' it, so its integer fields start at 0 and its unset strings start as Nothing.
            wTMS = New cTMS_売上情報データ
            With wTMS

                .クラウドID = m認証_クラウドID
                .FK_利用者 = w請求_利用者データ.FK_利用者
                .利用者名 = w請求_利用者データ.氏名

                ' The billing month and the provider number are read from the type, not from the
                ' user record, so every user gets the same values. The date text is in YYYYMMDD
                ' form, so the first six characters give YYYYMM, e.g. 20160301 becomes 201603.
                w対象年月 = fc.d日付関係.__西暦YYYYMMDD_内部用(cデータ_請求_利用者請求書.請求対象年月)
                .対象年月 = Mid(w対象年月, 1, 6)
                .事業所番号 = cデータ_請求_利用者請求書.サービス提供_事業所番号
                .保険者番号 = w請求_利用者データ.保険者番号
                .被保険者番号 = w請求_利用者データ.被保険者番号
                ' IIf returns Object, which is converted to String on assignment: "1" or an empty
                ' string.
                .有効フラグ = IIf(w請求_利用者データ.TMS_有効フラグ, "1", "")
                .申請区分 = w請求_利用者データ.TMS_申請区分
                .実績状態 = w請求_利用者データ.TMS_実績状態

            End With

            'TMSデータのうち、特定入所者サービス費の元データ「特定入所者サービス費から」はその他と計算が異なる。
            s_makeTMS_CSV_特定入所者サービス費_特定入所者サービス費から(w特定入所者サービス費_リスト, w請求_利用者データ, wTMS)

            For Each w請求_1行分データ In w請求_利用者データ.行ごとの請求データ_リスト
                '1行目（見出し)の処理
                If en.利用者請求書_見出し明細情報区分.なし = w請求_1行分データ.見出し明細情報区分 Then
                    Continue For
                End If

                ' Any kind whose enum name contains 見出し is a heading line. The binary comparison
                ' means an exact character match.
                If InStr(w請求_1行分データ.見出し明細情報区分.ToString, "見出し", CompareMethod.Binary) > 0 Then
                    Continue For
                End If

                'イメージデータでいうと、明細行ひとつにつき、TMSデータ必要列オブジェクト1件。

                Dim wTMS_明細情報_上記の1行分 As cTMS_売上情報データ
                ' A fresh clone per line keeps edits made in one branch out of the header and out
                ' of the other rows.
                wTMS_明細情報_上記の1行分 = cTMS_売上情報データ.Clone(wTMS)

                ' The month-end date is used as the reference date for the insurance lookups in
                ' f_setサービス種類_アップロード情報用.
                w対象日 = fc.d日付関係.月末(cデータ_請求_利用者請求書.請求対象年月)

                If 0 Then

                ElseIf w請求_1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.TMS_様式第七_計画費 Then
                    ' The plan-cost helper makes its own clone and appends it straight to the main
                    ' list.
                    Call s_makeTMS_CSV_様式第七計画費_明細(m利用者請求書_TMPアップロード用_売上情報データ_リスト, wTMS_明細情報_上記の1行分, w請求_1行分データ)

                ElseIf w請求_1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス AndAlso w請求_1行分データ.明細または合計 = en.利用者請求書_行区分.合計行 Then
                    '合計行
                    '1行目（介護保険）合計行の集約（サービス種類毎）
                    'レコード区分:1	介護データー（合計）レイアウト
                    Dim wTMS_明細情報_上記の1行分_合計行 As cTMS_売上情報データ
                    Dim w明細_合計行 As c請求_基本
                    Dim m_利用者別表の被保険者保険給付率是０円の為の給付分金額を利用者負担額へマップする As Boolean
                    Dim m_利用者別表の被保険者保険給付率が１００円の為の利用者負担額０円フラグ As Boolean
                    Dim w日 As Integer


                    ' This is the same object as the per-line clone, not a new copy, and it is the
                    ' object added below.
                    wTMS_明細情報_上記の1行分_合計行 = wTMS_明細情報_上記の1行分
                    With wTMS_明細情報_上記の1行分_合計行

                        .レコード区分 = cTMS_売上情報データ.enレコード区分.介護保険
                        w明細_合計行 = w請求_1行分データ.TMS_介護保険_別表_合計行

                        .FK_事業所 = w明細_合計行.FK_事業所
                        .事業所番号 = w明細_合計行.事業所番号
                        .サービス種類 = w明細_合計行.intサービス種類
                        .コード = "" 'サービスコードを移すと表示画面で名称がなくなる。
                        .名称 = Replace(c請求_基本.Get合計サービス種類名称(.サービス種類, ""), "合計", "")
                        .回数 = 1
                        .単位数単価 = w明細_合計行.単位数単価
                        ' Billing units are the line's units plus the excess units of the
                        ' improvement-addition type, so the row carries the full unit count.
                        .請求単位数 = w請求_1行分データ.請求単位数

                        .請求単位数 += w請求_1行分データ.TMS_介護保険_処遇改善加算などの超過分_合計単位数

                        m_利用者別表の被保険者保険給付率是０円の為の給付分金額を利用者負担額へマップする = False
                        m_利用者別表の被保険者保険給付率が１００円の為の利用者負担額０円フラグ = False
                        ' A benefit rate of 0 splits two ways. An insured number starting with "H"
                        ' means a user burden of 0. Any other insured number means the whole
                        ' self-pay amount is mapped to the user.
                        If 0 = w明細_合計行.保険給付率 Then
                            If ("H" = Mid(.被保険者番号, 1, 1)) Then
                                '給付率０で被保番号が 'H' の場合は、利用者負担額0。
                                m_利用者別表の被保険者保険給付率が１００円の為の利用者負担額０円フラグ = True
                            Else
                                m_利用者別表の被保険者保険給付率是０円の為の給付分金額を利用者負担額へマップする = True
                            End If
                        End If

                        If m_利用者別表の被保険者保険給付率是０円の為の給付分金額を利用者負担額へマップする = True Then
                            ' In the full self-pay case all money goes to the user, and the excess
                            ' amount stays 0 from the header, so the user total equals 利用者負担額.
                            .費用総額 = w明細_合計行.利用者負担額_全額自費分
                            .保険請求額 = 0
                            .公費負担額 = 0
                            .公費本人負担額 = 0
                            .利用者負担額 = w明細_合計行.利用者負担額_全額自費分
                            .社福軽減分 = 0
                            .制度３軽減分 = 0
                        Else
                            ' Worked example: cost 100000 with self-pay 5000 gives a 費用総額 of
                            ' 105000. Benefit 90000 and public 0 give 利用者負担額 = 10000 − 0 = 10000
                            ' and an excess of 5000. The user total is then 15000, and 90000 + 0 +
                            ' 15000 + 0 + 0 = 105000, which satisfies the assertion.
                            .費用総額 = w明細_合計行.費用総額 + w明細_合計行.利用者負担額_全額自費分
                            .保険請求額 = w明細_合計行.保険給付額
                            ' Public amounts are summed over slots 0 to 2 of each array.
                            .公費負担額 = w明細_合計行.公費請求額(0) + w明細_合計行.公費請求額(1) + w明細_合計行.公費請求額(2)
                            .公費本人負担額 = w明細_合計行.公費本人負担額(0) + w明細_合計行.公費本人負担額(1) + w明細_合計行.公費本人負担額(2)
                            If m_利用者別表の被保険者保険給付率が１００円の為の利用者負担額０円フラグ = True Then
                                .利用者負担額 = 0
                            Else
                                .利用者負担額 = w明細_合計行.利用者負担額_保険対象分 - (.公費負担額 + .公費本人負担額)
                            End If

                            .社福軽減分 = w請求_1行分データ.TMS_社福軽減_介護保険_負担額分 + w請求_1行分データ.TMS_社福軽減_食費_負担額分 + w請求_1行分データ.TMS_社福軽減_居住費_負担額分
                            .制度３軽減分 = w請求_1行分データ.TMS_給付率軽減_介護保険_負担額分
                            .限度額超過分金額 = w明細_合計行.利用者負担額_全額自費分
                        End If

                        ' Reductions are taken off the user's share here and added back in the
                        ' assertion, so the row balances only when the reductions come out of the
                        ' user's part.
                        .利用者分総額 = .利用者負担額 + .公費本人負担額 + .限度額超過分金額 - (.社福軽減分 + .制度３軽減分)

                        ' One character per calendar day for this line's service type. Days 29 to
                        ' 31 are always queried, whatever the month length.
                        For w日 = 1 To 31
                            .サービス利用日リスト &= IIf(w請求_利用者データ.pサービス利用日リスト(w明細_合計行.intサービス種類, w日), "1", "0")
                        Next
                    End With

                    Call m利用者請求書_TMPアップロード用_売上情報データ_リスト.Add(wTMS_明細情報_上記の1行分_合計行)

                    ' Checks that 費用総額 equals the insurance, public and user totals plus both
                    ' reductions, with the row's name in the message.
                    fc._Assert(wTMS_明細情報_上記の1行分_合計行.費用総額 = wTMS_明細情報_上記の1行分_合計行.保険請求額 + wTMS_明細情報_上記の1行分_合計行.公費負担額 + wTMS_明細情報_上記の1行分_合計行.利用者分総額 + wTMS_明細情報_上記の1行分_合計行.社福軽減分 + wTMS_明細情報_上記の1行分_合計行.制度３軽減分, _
                               "【介護保険：" & wTMS_明細情報_上記の1行分_合計行.名称 & "】" & "左辺(費用総額) と 右辺(保険請求分など)が不一致")

                ElseIf w請求_1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.合計_特別療養費 Then
                    ' Receives the shared header itself, not the per-line clone.
                    s_setTMS_CSV_老健版_特別療養費と特定治療(m利用者請求書_TMPアップロード用_売上情報データ_リスト, w請求_1行分データ, wTMS)
                ElseIf w請求_1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_支給限度基準超過分 Then
                    ' Receives the whole user record and the header, not the current line.
                    s_setTMS_CSV_ショートステイ30日超分(m利用者請求書_TMPアップロード用_売上情報データ_リスト, w請求_利用者データ, wTMS)

                ElseIf w請求_1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_付帯サービス Then

                    '7行目（付帯サービス：有料）

                    wTMS_明細外付帯 = wTMS_明細情報_上記の1行分
                    With wTMS_明細外付帯

                        .レコード区分 = cTMS_売上情報データ.enレコード区分.付帯

                        ' As shown, the predicate returns False, so each incidental line takes the
                        ' Else path and is built as its own row.
                        If Me.is付帯サービスは特定入所者サービス費の食費_居住費(w請求_1行分データ) = True Then
                            Call s_makeTMS_CSV_特定入所者サービス費_第4段階か限度額以下(w特定入所者サービス費_リスト, wTMS_明細外付帯, w請求_1行分データ)

                        Else
                            ' A True result from either helper skips the line without adding an
                            ' incidental row. The shown helper bodies return False.
                            If f_do特定入所者サービス費の社福軽減分を按分する(w特定入所者サービス費_リスト, wTMS_明細外付帯.FK_利用者, w請求_1行分データ) Then
                                Continue For
                            End If
                            If f_do特定入所者サービス費の公費本人負担分を按分する(w特定入所者サービス費_リスト, wTMS_明細外付帯.FK_利用者, w請求_1行分データ) Then
                                Continue For
                            End If

                            Dim w保険外サービス情報 As cデータ_登録_保険外サービス
                            Dim w保険外以外コード As String
                            Dim w事業所 As cCashJigyosyo
                            Dim w付帯 As cデータ_請求_利用者請求書.c付帯_保険外サービス_データ
                            w付帯 = w請求_1行分データ.TMS_付帯または居住サービス

                            w保険外以外コード = w付帯.保険外サービスコード
                            w保険外以外コード = fc.s文字関係.Mid_指定文字直前まで(w保険外以外コード, "_")

                            w保険外サービス情報 = mCashManager.Get保険外サービス情報(w保険外以外コード)

                            ' The office is chosen from the service type through the authenticated
                            ' per-type office map, then loaded by primary key. A missing entry
                            ' would leave w事業所 unusable on the next lines.
                            w事業所 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(w付帯.サービス種類))

                            .FK_事業所 = w事業所.PK_サービス事業者
                            .事業所番号 = w事業所.事業所番号

                            ' A zero service type on the incidental line falls back to 99 inside
                            ' the resolver.
                            .サービス種類 = f_setサービス種類_アップロード情報用(.FK_利用者, w付帯.サービス種類, w対象日, 99)
                            .コード = w保険外以外コード
                            .名称 = w請求_1行分データ.サービス名称
                            .回数 = w請求_1行分データ.回数
                            ' The yen price is scaled to hundredths: 500 yen is stored as 50000,
                            ' and the CSV writes it as 500.00.
                            .単位数単価 = w付帯.単価 * 100  '小数点付きが許容されていないため、円単位で統一してもらわないと、表示上流 --> 2015.11
                            .請求単位数 = 0
                            ' Incidental charges are wholly the user's, so insurance and public
                            ' amounts are 0 and the cost equals the line's user burden.
                            .費用総額 = w請求_1行分データ.利用者負担額
                            .保険請求額 = 0
                            .公費負担額 = 0
                            .利用者負担額 = .費用総額
                            .公費本人負担額 = 0
                            .限度額超過分金額 = 0
                            .社福軽減分 = w請求_1行分データ.TMS_社福軽減_食費_負担額分 + w請求_1行分データ.TMS_社福軽減_居住費_負担額分
                            .制度３軽減分 = 0

                            .利用者分総額 = .費用総額 - .社福軽減分

                            Call m利用者請求書_TMPアップロード用_売上情報データ_リスト.Add(wTMS_明細情報_上記の1行分)

                            ' Example: 3 × 500 yen with a reduction of 0 gives 1500. The check
                            ' holds only when the line's burden equals count times unit price.
                            fc._Assert(wTMS_明細外付帯.利用者分総額 = wTMS_明細外付帯.回数 * CInt(wTMS_明細外付帯.単位数単価 / 100) - wTMS_明細外付帯.社福軽減分, "【付帯サービス：" & wTMS_明細外付帯.名称 & "】" & "利用者分総額 と 回数 × 単価 - 社福軽減分 が不一致")

                        End If
                    End With
                ElseIf w請求_1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_保険外サービス Then

                    ' A line without incidental data becomes a standalone non-insurance row built
                    ' from the line's schedule total. A line with it becomes a residential row.
                    If w請求_1行分データ.TMS_付帯または居住サービス Is Nothing Then

                        wTMS_明細外付帯 = wTMS_明細情報_上記の1行分
                        With wTMS_明細外付帯

                            Dim w請求書_TMS_保険外_別表_合計 As c請求_基本
                            Dim w保険外サービス情報 As cデータ_登録_保険外サービス
                            Dim w事業所情報 As cCashJigyosyo

                            .レコード区分 = cTMS_売上情報データ.enレコード区分.保険外


                            w請求書_TMS_保険外_別表_合計 = w請求_1行分データ.TMS_介護保険_別表_合計行

                            w保険外サービス情報 = mCashManager.Get保険外サービス情報(w請求書_TMS_保険外_別表_合計.保険外コード)

                            w事業所情報 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(w請求書_TMS_保険外_別表_合計.intサービス種類))


                            .FK_事業所 = w事業所情報.PK_サービス事業者
                            .事業所番号 = w事業所情報.事業所番号

                            ' The service type comes from the registered standalone type for this
                            ' code, parsed with fc.ToInt. A zero there falls back to 99 in the
                            ' resolver.
                            .サービス種類 = f_setサービス種類_アップロード情報用(.FK_利用者, fc.ToInt(w保険外サービス情報.保険外単独専用_サービス種類, False), w対象日, 99)
                            .コード = w請求書_TMS_保険外_別表_合計.保険外コード
                            .名称 = w請求_1行分データ.サービス名称
                            .回数 = w請求_1行分データ.回数
                            .単位数単価 = w請求_1行分データ.単位数単価 * 100  '小数点付きが許容されていないため、円単位で統一してもらわないと、表示上流 --> 2015.11
                            .請求単位数 = 0
                            .費用総額 = w請求_1行分データ.利用者負担額
                            .保険請求額 = 0
                            .公費負担額 = 0
                            .利用者負担額 = .費用総額
                            .公費本人負担額 = 0
                            .限度額超過分金額 = 0
                            .社福軽減分 = w請求_1行分データ.TMS_社福軽減_食費_負担額分 + w請求_1行分データ.TMS_社福軽減_居住費_負担額分
                            .制度３軽減分 = 0

                            .利用者分総額 = .費用総額 - .社福軽減分

                            Call m利用者請求書_TMPアップロード用_売上情報データ_リスト.Add(wTMS_明細情報_上記の1行分)

                            fc._Assert(wTMS_明細外付帯.利用者分総額 = wTMS_明細外付帯.回数 * CInt(wTMS_明細外付帯.単位数単価 / 100) - wTMS_明細外付帯.社福軽減分,
                                      "【保険外単独サービス：" & wTMS_明細外付帯.名称 & "】" & "利用者分総額 と 回数 × 単価 - 社福軽減分 が不一致")

                        End With

                    Else

                        wTMS_明細外付帯 = wTMS_明細情報_上記の1行分
                        With wTMS_明細外付帯

                            Dim w請求書_TMS_付帯 As cデータ_請求_利用者請求書.c付帯_保険外サービス_データ
                            Dim w登録_有料_保険外 As cデータ_登録_有料サービス
                            Dim w有料コード As String

                            .レコード区分 = cTMS_売上情報データ.enレコード区分.居住

                            w請求書_TMS_付帯 = w請求_1行分データ.TMS_付帯または居住サービス
                            ' Mid from position 3 drops the first two characters of the code, e.g.
                            ' "AB123" becomes "123".
                            w有料コード = Mid(w請求書_TMS_付帯.保険外サービスコード, 3)

                            w登録_有料_保険外 = cデータ_登録_有料サービス.Find(w有料コード)

                            ' A rent line with a zero user burden produces no row.
                            If cデータ_登録_有料サービス.家賃コード = w有料コード AndAlso 0 = w請求_1行分データ.利用者負担額 Then
                                '何もしない
                            Else

                                ' Residential rows carry no office, whatever the header held.
                                .FK_事業所 = ""
                                .事業所番号 = ""

                                .サービス種類 = f_setサービス種類_アップロード情報用(.FK_利用者, w登録_有料_保険外.intサービス種類, w対象日, 99)
                                ' Rent overrides the resolved type with 5.
                                If cデータ_登録_有料サービス.家賃コード = w有料コード Then
                                    .サービス種類 = 5
                                End If

                                .コード = Trim(w有料コード)
                                .名称 = w請求_1行分データ.サービス名称
                                .回数 = w請求_1行分データ.回数
                                .単位数単価 = w請求_1行分データ.単位数単価 * 100  '小数点付きが許容されていないため、円単位で統一してもらわないと、表示上流 --> 2015.11
                                .請求単位数 = 0
                                .費用総額 = w請求_1行分データ.利用者負担額
                                .保険請求額 = 0
                                .公費負担額 = 0
                                .利用者負担額 = .費用総額
                                .公費本人負担額 = 0
                                .限度額超過分金額 = 0
                                .社福軽減分 = w請求_1行分データ.TMS_社福軽減_食費_負担額分 + w請求_1行分データ.TMS_社福軽減_居住費_負担額分
                                .制度３軽減分 = 0

                                .利用者分総額 = .費用総額 - .社福軽減分

                                Call m利用者請求書_TMPアップロード用_売上情報データ_リスト.Add(wTMS_明細情報_上記の1行分)

                                fc._Assert(wTMS_明細外付帯.利用者分総額 = wTMS_明細外付帯.回数 * CInt(wTMS_明細外付帯.単位数単価 / 100) - wTMS_明細外付帯.社福軽減分,
                                           "【" & xConst.Get居住サービス_名称() & "：" & wTMS_明細外付帯.名称 & "】" & "利用者分総額 と 回数 × 単価 - 社福軽減分 が不一致")

                            End If
                        End With

                    End If

                ElseIf w請求_1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_医療訪問看護サービス AndAlso w請求_1行分データ.明細または合計 = en.利用者請求書_行区分.合計行 Then
                    '7行目の合計(最終行)	…TMSには無し、
                    Dim w_日 As Integer
                    ' The day flags come from service type 3 and are appended to the per-line
                    ' clone. The helper then copies that clone into the medical side list rather
                    ' than the main list.
                    For w_日 = 1 To 31
                        wTMS_明細情報_上記の1行分.サービス利用日リスト &= IIf(w請求_利用者データ.pサービス利用日リスト(3, w_日), "1", "0")
                    Next
                    Call s_makeTMS_CSV_医療訪問看護_明細(w明細_医療分データ_リスト, wTMS_明細情報_上記の1行分, w請求_1行分データ)

                ElseIf w請求_1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス AndAlso w請求_1行分データ.明細または合計 = en.利用者請求書_行区分.明細行 Then
                    '合計行と明細行(2行目以降)		→　介護保険サービス別のデータ
                    'レコード区分:	④	介護データー（見出し+明細+再掲項目）レイアウト　

                    Dim wTMS_クラウド用_介護保険_明細 As cTMS_売上情報データ
                    ' A care detail row sets only identity, count, price and units. All money
                    ' fields stay 0 from the header clone.
                    wTMS_クラウド用_介護保険_明細 = wTMS_明細情報_上記の1行分

                    With wTMS_クラウド用_介護保険_明細
                        .レコード区分 = cTMS_売上情報データ.enレコード区分.介護保険_明細
                        .FK_事業所 = w請求_1行分データ.TMS_介護保険_別表_合計行.FK_事業所
                        .事業所番号 = w請求_1行分データ.TMS_介護保険_別表_合計行.事業所番号
                        .コード = w請求_1行分データ.TMS_介護保険_別表_合計行.サービスコード
                        .サービス種類 = w請求_1行分データ.TMS_介護保険_別表_合計行.intサービス種類

                        .名称 = w請求_1行分データ.サービス名称
                        .回数 = w請求_1行分データ.回数
                        ' The per-unit value is scaled to hundredths like the other prices.
                        .単位数単価 = w請求_1行分データ.単位 * 100  '小数点付きが許容されていないため、円単位で統一してもらわないと、表示上流 --> 2015.11
                        .請求単位数 = w請求_1行分データ.請求単位数

                        Call m利用者請求書_TMPアップロード用_売上情報データ_リスト.Add(wTMS_明細情報_上記の1行分)
                    End With


                ElseIf w請求_1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_医療訪問看護サービス AndAlso w請求_1行分データ.明細または合計 = en.利用者請求書_行区分.明細行 Then

                    'レコード区分:③	介護データー（見出し+明細+再掲項目）レイアウト　
                    Dim wTMS_クラウド用_介護保険_明細 As cTMS_売上情報データ
                    ' The per-line clone is edited here and added to the main list after the With
                    ' block.
                    wTMS_クラウド用_介護保険_明細 = wTMS_明細情報_上記の1行分
                    With wTMS_クラウド用_介護保険_明細
                        .レコード区分 = cTMS_売上情報データ.enレコード区分.医療_明細
                        .名称 = w請求_1行分データ.サービス名称
                        .サービス種類 = 3
                        .回数 = w請求_1行分データ.回数
                        ' The price is cut to whole yen before scaling. Billing units become the
                        ' yen price times the count, e.g. a price of 5550 with 2 visits gives
                        ' 555000 and 11100.
                        .単位数単価 = CInt(w請求_1行分データ.単位数単価) * 100
                        .請求単位数 = CInt(w請求_1行分データ.単位数単価) * w請求_1行分データ.回数

                    End With
                    Call m利用者請求書_TMPアップロード用_売上情報データ_リスト.Add(wTMS_明細情報_上記の1行分)

                End If
            Next

            ' A deduction row is added only for a positive amount, and it carries only its name
            ' and the amount as 費用総額.
            If w請求_利用者データ.医療費控除額 > 0 Then

                Const c医療費控除額 As String = "医療費控除額"
                Dim w医療費控除額 As cTMS_売上情報データ = cTMS_売上情報データ.Clone(wTMS)
                With w医療費控除額

                    .レコード区分 = cTMS_売上情報データ.enレコード区分.医療費控除額

                    .名称 = c医療費控除額
                    .費用総額 = w請求_利用者データ.医療費控除額
                End With

                Call m利用者請求書_TMPアップロード用_売上情報データ_リスト.Add(w医療費控除額)
            End If

        Next

        ' Post-pass over every row built so far: rows of kind 12 (医療費控除額) and kind 7 (保険外) have
        ' their office fields blanked.
        For Each wTMS In m利用者請求書_TMPアップロード用_売上情報データ_リスト
            With wTMS
                If 12 = fc.ToInt(.レコード区分, False) OrElse 7 = fc.ToInt(.レコード区分, False) Then
                    .FK_事業所 = ""
                    .事業所番号 = ""
                End If
            End With
        Next

        '集約
        If 0 < w明細_医療分データ_リスト.Count Then
            ' The summing helper appends one extra row, a copy of the first entry with the money
            ' zeroed, at the end of the side list.
            Call s_sumTMS_CSV_医療訪問看護_合計(w明細_医療分データ_リスト)

            Dim i As Integer
            Dim wExists As Boolean
            Dim j As Integer
            Dim wSrcデータ As cTMS_売上情報データ
            ' Starting one before the end leaves out the appended row. Walking backwards and
            ' inserting each entry before the user's first main row keeps the original order: for
            ' A1, A2, the entry A2 goes in first, then A1 lands before it. Entries with no
            ' matching user are appended, in reverse order.
            For i = w明細_医療分データ_リスト.Count - 1 - 1 To 0 Step -1   '合計行を除く
                wExists = False
                For j = 0 To m利用者請求書_TMPアップロード用_売上情報データ_リスト.Count - 1

                    wSrcデータ = m利用者請求書_TMPアップロード用_売上情報データ_リスト.Item(j)

                    If w明細_医療分データ_リスト.Item(i).FK_利用者 = wSrcデータ.FK_利用者 Then
                        wExists = True
                        m利用者請求書_TMPアップロード用_売上情報データ_リスト.Insert(j, w明細_医療分データ_リスト.Item(i))

                        Exit For
                    End If
                Next

                If wExists Then Continue For

                m利用者請求書_TMPアップロード用_売上情報データ_リスト.Add(w明細_医療分データ_リスト.Item(i))
            Next
        End If

        '特定入所者サービス費入所者合計行を表示する。
        If 0 < w特定入所者サービス費_リスト.Count Then
            ' The summing helper is called before the merge, and the loop below then stops one
            ' short of the last entry.
            Call s_sumTMS_CSV_特定入所者サービス費_合計(w特定入所者サービス費_リスト)

            Dim i特定Index As Integer
            Dim i利用サービスIndex As Integer
            Dim wExists特定 As Boolean

            ' Each entry is inserted just after the last main row of the same user. Going forward
            ' keeps the entries in order, because an earlier insert becomes the new last row for
            ' that user. Entries with no match are appended in order.
            For i特定Index = 0 To w特定入所者サービス費_リスト.Count - 1 - 1
                wExists特定 = False
                For i利用サービスIndex = m利用者請求書_TMPアップロード用_売上情報データ_リスト.Count - 1 To 0 Step -1
                    '利用者が同じ列を見出し行として、その下ろに挿入する。
                    If w特定入所者サービス費_リスト.Item(i特定Index).FK_利用者 = m利用者請求書_TMPアップロード用_売上情報データ_リスト.Item(i利用サービスIndex).FK_利用者 Then
                        wExists特定 = True
                        m利用者請求書_TMPアップロード用_売上情報データ_リスト.Insert(i利用サービスIndex + 1, w特定入所者サービス費_リスト.Item(i特定Index))

                        Exit For
                    End If
                Next

                If wExists特定 Then Continue For

                m利用者請求書_TMPアップロード用_売上情報データ_リスト.Add(w特定入所者サービス費_リスト.Item(i特定Index))
            Next

        End If

        ' The only return value, and the constructor ignores it.
        Return 0
    End Function

    ''' <summary>CSV形式文字列行データー(EXcelイメージ）を作成する。</summary>
    ''' <remarks>作成された行データーはCSVファイルイメージ行データ列となります。</remarks>
    Public Function f_MakeTMS_CSVファイル_行イメージ() As List(Of String)
        ' Caches the generated lines in the field and also returns that same list.
        mアップロード用CSVデータ = f_MakeFrom売上情報データ_リストToCSV行データ_リスト(m利用者請求書_TMPアップロード用_売上情報データ_リスト)


        Return mアップロード用CSVデータ
    End Function
    ''' <summary>売上情報データcTMS_売上情報データ_リストから、CSV形式文字列行データーをリストで作成する関数です。</summary>
    ''' <remarks>作成された行データーはCSVファイルイメージ行データ列となります。</remarks>
    Public Shared Function f_MakeFrom売上情報データ_リストToCSV行データ_リスト(ByVal iTMP_CSVリスト As List(Of cTMS_売上情報データ)) As List(Of String)
        Dim wCSV行データ As New List(Of String)
        Dim w行データ As String = ""

        '最初にタイトル行を作成して追加します。
        For Each wF As System.Reflection.FieldInfo In GetType(cTMS_売上情報データ).GetFields
            If "" <> w行データ Then
                w行データ &= ","
            End If

            ' Names are quoted in the header, and the reader strips those quotes before matching.
            w行データ &= """" & wF.Name & """"
        Next

        '第1行目にListに追加します。
        wCSV行データ.Add(w行データ)

        Dim wTMP As cTMS_売上情報データ
        Dim w値 As Object
        Dim w文字列値 As String
        Dim w値str As String

        For Each wTMP In iTMP_CSVリスト

            w行データ = ""

            For Each wF As System.Reflection.FieldInfo In wTMP.GetType().GetFields()

                If "" <> w行データ Then
                    w行データ &= ","

                End If
                w値 = wF.GetValue(wTMP)

                If "レコード区分" = wF.Name Then
                    ' The numeric text is cast to the enum and written as a quoted name produced
                    ' by en.enumToString, not as the number.
                    w文字列値 = en.enumToString(CType(fc.ToInt(w値, False), cTMS_売上情報データ.enレコード区分), True)
                    w行データ = w行データ & """" & w文字列値 & """"

                ElseIf "サービス種類" = wF.Name Then
                    ' A service type of 0 is written as an empty cell. Other values are written as
                    ' bare numbers.
                    If 0 = fc.ToInt(w値, False) Then
                        w行データ = w行データ & ""
                    Else
                        w値str = w値
                        w行データ = w行データ & w値str
                    End If


                ElseIf "string" = LCase(wF.FieldType.Name) Then
                    ' String values are wrapped in double quotes exactly as they are, and a
                    ' Nothing value gives "".
                    w行データ = w行データ & """" & w値 & """"

                ElseIf "int32" = LCase(wF.FieldType.Name) Then
                    If ("単位数単価" = wF.Name) Then
                        ' Hundredths are written back as a decimal: 1072 becomes "10.72".
                        w行データ = w行データ & Format(CInt(w値) / 100, "#0.00")
                    Else
                        w行データ = w行データ & w値
                    End If
                End If

            Next

            wCSV行データ.Add(w行データ)
        Next

        Return wCSV行データ
    End Function


    ''' <summary>売上情報データ行データーから、売上情報リスト（流用可能)リストを作成します。</summary>
    ''' <remarks></remarks>
    Public Shared Function f_MakeFromCSV行データListToTMS_売上情報データ_リスト(ByVal iBuf() As String) As List(Of cTMS_売上情報データ)
        Dim wTMS_売上情報データ_リスト As New List(Of cTMS_売上情報データ)

        ' A null or empty array, or a single non-empty line (a header with no rows), shows a
        ' message box and returns an empty list. A single empty line passes this check and yields
        ' no rows.
        If Nothing Is iBuf OrElse 0 = iBuf.Length OrElse (1 = iBuf.Length AndAlso "" <> iBuf(0)) Then
            MsgBox("データが不正です。")
            Return wTMS_売上情報データ_リスト
        End If

        Dim wTMP As cTMS_売上情報データ

        Dim wTmp売上情報リスト As New List(Of cデータ_請求_利用者請求書)
        ' The header is split on plain commas and each row on commas outside quotes, so column
        ' positions must match one for one. Each row needs at least as many columns as the header.
        Dim wSplit() As String = Split(iBuf(0), ",")

        Dim wStr() As String
        Dim w行 As Integer
        Dim wFI As System.Reflection.FieldInfo
        Dim wF As Integer
        Dim wF名 As String
        Dim wFvalue As String
        Dim wExists項目 As Boolean  'Listofのフィールドと同じタグがあったらＴＲＵＥ(セットする)


        ' Row 0 is the header, so data starts at index 1.
        For w行 = 1 To iBuf.Length - 1
            wStr = cCsvFile.MakeCsvToDBFieldList(iBuf(w行), True).ToArray()
            wTMP = New cTMS_売上情報データ

            wExists項目 = False

            ' For each field, the header is scanned for a column of the same name, and the value
            ' at that column index is used. Fields with no column keep their defaults of Nothing
            ' or 0.
            For Each wFI In wTMP.GetType().GetFields()
                wExists項目 = False
                For wF = 0 To wSplit.Length - 1
                    wF名 = wSplit(wF)

                    '最初と最後に"が付いているので取る。
                    If "" <> wF名 AndAlso "" & """" & "" = Mid(wF名, 1, 1) Then
                        ' A value whose first character is a quote loses its first and last
                        ' characters: "名称" in quotes becomes 名称.
                        wF名 = Mid(wF名, 2, Len(wF名) - 2)
                    End If

                    '項目名がみつかった場合は値を設定する。
                    If wFI.Name = wF名 Then
                        wExists項目 = True
                        wFvalue = wStr(wF)

                        If "" <> wFvalue AndAlso "" & """" & "" = Mid(wFvalue, 1, 1) Then
                            wFvalue = Mid(wFvalue, 2, Len(wFvalue) - 2)
                        End If


                        If "int32" = LCase(wFI.FieldType.Name) Then
                            '単位数単価以外は整数
                            If 0 < InStr(wF名, "単位数単価") Then
                                ' The inverse of the writer: Val("10.72") × 100 gives 1072. Other
                                ' Integer fields go through fc.ToInt.
                                wFI.SetValue(wTMP, CInt(Val(wFvalue) * 100))
                            Else
                                wFI.SetValue(wTMP, fc.ToInt(wFvalue, True))
                            End If
                        Else
                            '値を代入するほどなだけの処理
                            wFI.SetValue(wTMP, wFvalue)
                        End If

                        '一度見つかった項目を探す無駄処理をしない為に次のデータへ移させる。
                        Exit For
                    Else
                        '次の項目名と比較する。
                    End If
                Next


                If wExists項目 = True Then
                    '見つかったので次のデータ項目へ
                Else
                End If

            Next

            wTMS_売上情報データ_リスト.Add(wTMP)

        Next

        Return wTMS_売上情報データ_リスト
    End Function


#Region "各保険サービスデータ毎の作成処理"
#Region "特定入所者サービス費(施設等入所者ﾕﾆｯﾄ)"

#Region "介護保険1-1負担額の駒(割）自社入所者分"

    ''' <summary>TMS様式第七計画費用を作成します。</summary>
    ''' <remarks></remarks>
    Private Sub s_makeTMS_CSV_様式第七計画費_明細(ByVal ioアップロード用CSVデータ_リスト As List(Of cTMS_売上情報データ), ByVal iOrgTMS_データ As cTMS_売上情報データ, ByVal i1行分データ As cデータ_請求_利用者請求書.c請求_1行分_データ)
        Dim oTMS_データ As cTMS_売上情報データ

        ' Works on its own clone, so the caller's row is left untouched.
        oTMS_データ = cTMS_売上情報データ.Clone(iOrgTMS_データ)

        With oTMS_データ
            .レコード区分 = cTMS_売上情報データ.enレコード区分.介護保険

            .サービス種類 = i1行分データ.TMS_様式第七_サービス種類

            ' The office key comes from the authenticated per-type map for this row's service
            ' type, and the office number is then read from that office's record.
            .FK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(.サービス種類)
            Dim w事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(.FK_事業所)
            .事業所番号 = w事業所.事業所番号
            .コード = ""
            .名称 = i1行分データ.サービス名称
            .回数 = 1       '個数
            .請求単位数 = i1行分データ.請求単位数
            ' The unit price is copied unchanged from the line, with no ×100 scaling, unlike the
            ' incidental branches.
            .単位数単価 = i1行分データ.単位数単価

            ' A reimbursement user bears the whole amount. Otherwise the billed amount goes to
            ' public expense for welfare-only users and to insurance for everyone else, and the
            ' user total stays 0.
            If (i1行分データ.TMS_様式第七_Is償還払い利用者 = True) Then
                .費用総額 = i1行分データ.利用者負担額
                .利用者負担額 = .費用総額
                .利用者分総額 = .費用総額
            Else
                .費用総額 = i1行分データ.保険請求額
                If i1行分データ.TMS_様式第七_Is生保単独利用者 = True Then
                    .公費負担額 = i1行分データ.保険請求額
                Else
                    .保険請求額 = i1行分データ.保険請求額
                End If
            End If

        End With

        Call ioアップロード用CSVデータ_リスト.Add(oTMS_データ)

    End Sub
#End Region

#Region "訪問看護1-17"

    Private Sub s_makeTMS_CSV_医療訪問看護_明細(ByVal io医療分データ_リスト As List(Of cTMS_売上情報データ), ByVal iOrgTMS_データ As cTMS_売上情報データ, ByVal i1行分データ As cデータ_請求_利用者請求書.c請求_1行分_データ)
        Dim oTMS_データ As cTMS_売上情報データ

        ' Works on its own clone, so the caller's row is left untouched.
        oTMS_データ = cTMS_売上情報データ.Clone(iOrgTMS_データ)

        With oTMS_データ

            .レコード区分 = cTMS_売上情報データ.enレコード区分.医療
            '訪問看護の為、事業所番号の考慮。
            .FK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(13)
            .保険者番号 = i1行分データ.医療_保険者番号
            .被保険者番号 = i1行分データ.医療_記号_番号

            ' With no medical insurer, the public-expense payer and recipient numbers fill the
            ' insurer and insured fields instead.
            If "" = .保険者番号 Then
                .保険者番号 = i1行分データ.医療_公費負担者番号
                .被保険者番号 = i1行分データ.医療_公費受給者番号
            End If

            .サービス種類 = 3
            .コード = ""
            .名称 = "医療訪問看護サービス"


            .回数 = 1       '個数
            ' 1000 hundredths, written to CSV as 10.00.
            .単位数単価 = 1000
            .請求単位数 = 0
            .限度額超過分金額 = 0
            .社福軽減分 = 0

            .費用総額 = i1行分データ.医療_請求額
            .利用者負担額 = i1行分データ.利用者負担額
            .保険請求額 = i1行分データ.保険請求額
            .公費負担額 = i1行分データ.医療_公費請求額
            .公費本人負担額 = i1行分データ.医療_公費本人負担額
            .制度３軽減分 = i1行分データ.医療_負担額減額
            .利用者分総額 = i1行分データ.利用者負担額

        End With

        Call io医療分データ_リスト.Add(oTMS_データ)
    End Sub

    ''' <summary>
    ''' Appends a zeroed copy of the first entry as a trailing total row. An empty list is left as
    ''' it is.
    ''' </summary>
    Private Sub s_sumTMS_CSV_医療訪問看護_合計(ByVal io医療分データ_リスト As List(Of cTMS_売上情報データ))
        Dim oTMS_データ As cTMS_売上情報データ
        Dim oTMP_医療分データ As cTMS_売上情報データ

        If 0 = io医療分データ_リスト.Count Then
            Exit Sub
        End If

        oTMP_医療分データ = io医療分データ_リスト(0)

        oTMS_データ = cTMS_売上情報データ.Clone(oTMP_医療分データ)

        With oTMS_データ

            .費用総額 = 0
            .利用者負担額 = 0
            .保険請求額 = 0
            .公費負担額 = 0
            .公費本人負担額 = 0
            .制度３軽減分 = 0
            .利用者分総額 = 0

        End With

        Call io医療分データ_リスト.Add(oTMS_データ)

    End Sub

#End Region

#End Region
    ''' <summary>特定入所者介護サービス費から作成するか？</summary>
    ''' <param name="i付帯サービス"></param>
    ''' <remarks>
    ''' true:(食費・居住費の）別表データから作成する
    ''' false:(食費・居住費は）特定入所者サービス費の郡種毎で作成
    ''' </remarks>
    Private Function is付帯サービスは特定入所者サービス費の食費_居住費(ByVal i付帯サービス As cデータ_請求_利用者請求書.c請求_1行分_データ) As Boolean

        Return False
    End Function
    ''' <summary>TMS特定入所者サービス費を作成する。(特定入所者サービス費から)</summary>
    ''' <param name="io特定入所者サービス費_リスト"></param>
    ''' <param name="i請求_利用者データ"></param>
    ''' <param name="iOrgTMS_データ"></param>
    ''' <remarks></remarks>
    Private Sub s_makeTMS_CSV_特定入所者サービス費_特定入所者サービス費から(ByVal io特定入所者サービス費_リスト As List(Of cTMS_売上情報データ),
                                                ByVal i請求_利用者データ As cデータ_請求_利用者請求書, ByVal iOrgTMS_データ As cTMS_売上情報データ)

    End Sub

    Private Sub s_makeTMS_CSV_特定入所者サービス費_第4段階か限度額以下(ByVal io特定入所者サービス費_リスト As List(Of cTMS_売上情報データ), ByVal iOrgTMS_データ As cTMS_売上情報データ, ByVal i1行分データ As cデータ_請求_利用者請求書.c請求_1行分_データ)
    End Sub

#Region "施設等入所者ユニット"

#End Region

    Private Function f_do特定入所者サービス費の社福軽減分を按分する(ByVal io特定入所者サービス費_リスト As List(Of cTMS_売上情報データ), ByVal iFK_利用者 As String, ByVal i1行データ As cデータ_請求_利用者請求書.c請求_1行分_データ) As Boolean

        Return False
    End Function
    Private Function f_do特定入所者サービス費の公費本人負担分を按分する(ByVal io特定入所者サービス費_リスト As List(Of cTMS_売上情報データ), ByVal iFK_利用者 As String, ByVal i1行データ As cデータ_請求_利用者請求書.c請求_1行分_データ) As Boolean
        Return False
    End Function

    ''' <summary>介護保険明細10ｰﾚｺｰﾄﾞの集約　レコード区分:[11]の集約</summary>
    ''' <param name="io特定入所者サービス費_リスト"></param>
    ''' <remarks>2015.06.04, 対応</remarks>
    Private Sub s_sumTMS_CSV_特定入所者サービス費_合計(ByVal io特定入所者サービス費_リスト As List(Of cTMS_売上情報データ))


    End Sub
#End Region

    Private Sub s_setTMS_CSV_ショートステイ30日超分(ByVal io売上情報データ_リスト As List(Of cTMS_売上情報データ), ByVal i利用者請求書_データ As cデータ_請求_利用者請求書, ByVal iOrgTMS_データ As cTMS_売上情報データ)

    End Sub


    Private Sub s_setTMS_CSV_老健版_特別療養費と特定治療(ByVal io売上情報データ_リスト As List(Of cTMS_売上情報データ), ByVal i1行データ As cデータ_請求_利用者請求書.c請求_1行分_データ, ByVal iOrgTMS_データ As cTMS_売上情報データ)

    End Sub

End Class
