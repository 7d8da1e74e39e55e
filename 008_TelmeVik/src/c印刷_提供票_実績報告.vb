' Turns one month's care service plan and actual records into pages of positioned print cells: a
' service sheet with a per-day grid of planned and actual counts, and a unit summary table at the
' bottom. Exec提供票_実績報告印刷 selects and filters users from the monthly table, then sorts them and
' prints each in turn, showing progress and checking for cancellation between users. For each
' user, make利用票データ rebuilds the plan and actual lists in the shared working object m請求計算情報, and
' Print利用提供票 and print利用提供票_印刷_明細 then read that object. While those lists are built, the handler
' for m請求計算情報's Notify合計行作成完了 event fills the total fields and the m印刷用_ fields that the summary
' table prints. m予定または実績モード is set before each side is built, so the handler knows which side it
' is summing.
Partial Public Class c印刷_提供票_実績報告

    '-------------------------------------
    '可変情報
    Private WithEvents m請求計算情報 As c請求_利用者情報
    ''' <summary>
    ''' Replaced by the Notify合計行作成完了 handler with the total rows it receives (own-provider rows
    ''' only in service-provision mode); 個別_提供票_実績報告_印刷処理 reads it afterwards to find which offices
    ''' have data.
    ''' </summary>
    Private m別表_明細行と合計行リスト As List(Of c請求_基本)

    Private m処理対象_事業所番号 As String

    '請求計算結果
    '---------------------------------------------------------------
    Private m単位数_利用分 As Integer                          '3
    ''' <summary>
    ''' These unit and amount fields receive their values by reference from Sum単位数_金額 in the event
    ''' handler; make利用票データ zeroes them before each rebuild, and the handler derives the 制限 figures
    ''' from some of them.
    ''' </summary>
    Private m単位数_種類支給限度基準を超える単位数 As Integer '4
    Private m単位数_種類支給限度内 As Integer                   '5
    Private m単位数_区分支給限度基準を超える単位数 As Integer   '6
    Private m単位数_区分支給限度内 As Integer                  '7
    Private m単位数_区分支給限度対象外単位数 As Integer        '8
    Private m金額_費用総額 As Integer                         '10
    Private m金額_保険負担分 As Integer                       '11
    Private m金額_公費負担分 As Integer                       '12
    Private m金額_利用者負担分 As Integer                     '13
    Private m金額_利用者負担_全額自費分 As Integer            '14


    '---------------------------------------------------------------
    Private m単位数_その他事業所分_利用分 As Integer                          '3
    Private m単位数_その他事業所分_種類支給限度基準を超える単位数 As Integer '4
    Private m単位数_その他事業所分_種類支給限度内 As Integer                   '5
    Private m単位数_その他事業所分_区分支給限度基準を超える単位数 As Integer   '6
    Private m単位数_その他事業所分_区分支給限度内 As Integer                  '7
    Private m単位数_その他事業所分_区分支給限度対象外単位数 As Integer        '8
    Private m金額_その他事業所分_費用総額 As Integer                         '10
    Private m金額_その他事業所分_保険負担分 As Integer                       '11
    Private m金額_その他事業所分_公費負担分 As Integer                       '12
    Private m金額_その他事業所分_利用者負担分 As Integer                     '13
    Private m金額_その他事業所分_利用者負担_全額自費分 As Integer            '14

    '---------------------------------------------------------------

    Private mGokeiJissekiTanniSu As Integer
    ''' <summary>
    ''' Running sums of actual and planned units, added per detail row in print利用提供票_印刷_明細 (kind 99
    ''' rows excluded); only 個別_提供票_実績報告_印刷処理 resets them to zero.
    ''' </summary>
    Private mGokeiYoteiTanniSu As Integer


    ''' <summary>
    ''' Set to プラン before the plan lists are built and to 実績 before the actual lists; the handler
    ''' fills the 制限 summary column only while this reads 実績.
    ''' </summary>
    Private m予定または実績モード As en.プランまたは実績
    ''' <summary>
    ''' Nine summary values for the footer table: the A (inside limit), B (outside limit) and C
    ''' (excess) rows for the 予定, 制限 and 実績 columns; the D row prints their sum per column.
    ''' </summary>
    Private m印刷用_予定_区分支給限度内 As Integer
    Private m印刷用_予定_区分支給限度外 As Integer
    Private m印刷用_予定_超過分 As Integer
    ''' <summary>
    ''' The 制限 trio is written only when the mode is 実績, so it reflects the actual side's limit
    ''' figures.
    ''' </summary>
    Private m印刷用_制限_区分支給限度内 As Integer
    Private m印刷用_制限_区分支給限度外 As Integer
    Private m印刷用_制限_超過分 As Integer
    ''' <summary>
    ''' The 予定 and 実績 trios are cleared and refilled by the handler according to the side named in
    ''' the event's own argument.
    ''' </summary>
    Private m印刷用_実績_区分支給限度内 As Integer
    Private m印刷用_実績_区分支給限度外 As Integer
    Private m印刷用_実績_超過分 As Integer


    'ソート用
    '-----
    Private Class cソート用_印刷データ_事業所ごと順
        Implements IComparer(Of List(Of c印刷_Cell))

        ''' <summary>
        ''' Orders page cell lists: a null list sorts first, then an empty list, then lists by the
        ''' prefix of their first cell; for example, an empty x against a non-empty y returns -1.
        ''' </summary>
        Public Function Compare(x As List(Of c印刷_Cell), y As List(Of c印刷_Cell)) As Integer Implements IComparer(Of List(Of c印刷_Cell)).Compare
            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x Is Nothing AndAlso y IsNot Nothing Then Return -1
            If x IsNot Nothing AndAlso y Is Nothing Then Return 1
            ' Empty lists are compared here, before x(0) and y(0) are read below.
            If 0 = x.Count AndAlso 0 = y.Count Then Return 0
            If 0 = x.Count AndAlso 0 < y.Count Then Return -1
            If 0 < x.Count AndAlso 0 = y.Count Then Return 1

            ' Only the first cell decides the order; lists whose first prefixes are equal compare
            ' as 0.
            If x(0).prefix < y(0).prefix Then Return -1
            If x(0).prefix > y(0).prefix Then Return +1

            Return 0
        End Function
    End Class
    '-----

    Public Sub Exec提供票_実績報告印刷(formx As d印刷中, lblMsg As Label, pBar As ProgressBar, ByRef pageIndexesBy請求_利用者情報 As PairList(Of c請求_利用者情報, Integer()))

        ' The output list is always replaced. Each entry pairs a user's billing data with the
        ' indexes of the pages added to m印刷処理.PrintDataListOfList for that user.
        pageIndexesBy請求_利用者情報 = New PairList(Of c請求_利用者情報, Integer())

        Dim strTableName = "T_実績管理_月単位情報"
        Dim strFieldName = "実績_対象年月"
        Dim oAdo As cAdo = fc.AdoObj_Seq

        With oAdo

            ' One FROM/WHERE tail is shared by the count query and the row query below. The target
            ' month from the batch settings is turned into an integer year-month and quoted as
            ' text.
            Dim strSql = $"From [{strTableName}] {mAdo.AdoMakeSqlWhere("", False)} [{strFieldName}] = '{fc.d日付関係.西暦YM_Int(c印刷_利用提供票_別表.一括印刷_対象年月_YMD)}' "

            '＜＝一括印刷用の追加ソースコード
            If c印刷_利用提供票_別表.一括印刷_Is利用者指定 Then
                ' Single quotes in the key are doubled so that the value stays inside the SQL
                ' string literal.
                If "" <> c印刷_利用提供票_別表.一括印刷_利用者指定時のKey Then strSql = $"{strSql} And [FK_利用者] = '{c印刷_利用提供票_別表.一括印刷_利用者指定時のKey.Replace("'", "''")}'"
            ElseIf c印刷_利用提供票_別表.一括印刷_Is担当者指定 Then
                ' Rows whose care plan staff code is null also pass this SQL filter; the loop
                ' below checks them again against the user's TantosyaId.
                If "" <> c印刷_利用提供票_別表.一括印刷_担当者指定時のCode Then strSql = $"{strSql} And ([ケアプラン_担当者コード] Is Null Or [ケアプラン_担当者コード] = '{c印刷_利用提供票_別表.一括印刷_担当者指定時のCode.Replace("'", "''")}')"
            End If


            ' The count is taken before the loop-level filters run, so it can be larger than the
            ' number of users that are actually printed.
            .GetRs("Select Count(*) As Cnt " & strSql)
            Dim icountMax As Integer = .GetInt("Cnt")
            If pBar IsNot Nothing Then
                With pBar
                    .Value = 0
                    .Maximum = icountMax
                End With
            End If

            ' Counts only the users that reach the printing loop; it drives both the label and the
            ' progress bar value.
            Dim iCount As Integer = 0

            Dim l As New List(Of c請求_月単位情報)
            .GetRs("Select * " & strSql)
            Do While Not .EOF

                ' A fresh monthly record is filled from the current recordset row on each pass.
                Dim b As New c請求_月単位情報("", 0)
                With b
                    .LoadData_Ado(oAdo, en.プランまたは実績.実績)
                End With
                ' Filtering uses the cached user and the insurance card that is valid for the
                ' batch target month.
                Dim o請求_利用者情報 = mCashManager.Get利用者情報(b.FK_利用者)
                Dim o保険証情報 = o請求_利用者情報.GetHokensyoInf(c印刷_利用提供票_別表.一括印刷_対象年月_YMD, False, "")

                ' A user is skipped when any test below sets this flag: inactive (unless one
                ' specific user was chosen), a different staff code, the preventive-only or
                ' home-only restriction, or a designated office that differs from the chosen
                ' support center.
                Dim is省く As Boolean = False
                If Not c印刷_利用提供票_別表.一括印刷_Is利用者指定 And o請求_利用者情報.IsYuko = False Then is省く = True
                If c印刷_利用提供票_別表.一括印刷_Is担当者指定 And "" <> c印刷_利用提供票_別表.一括印刷_担当者指定時のCode Then
                    If o請求_利用者情報.TantosyaId <> c印刷_利用提供票_別表.一括印刷_担当者指定時のCode Then is省く = True
                End If
                If c印刷_利用提供票_別表.一括印刷_Is利用者の限定 Then
                    If c印刷_利用提供票_別表.一括印刷_Is利用者_予防のみ AndAlso o保険証情報.IsYobo = False Then is省く = True
                    If c印刷_利用提供票_別表.一括印刷_Is利用者_居宅のみ AndAlso o保険証情報.IsYobo Then is省く = True
                End If

                If c印刷_利用提供票_別表.一括印刷_Is包括支援センター指定 Then
                    Dim o包括情報 = mCashManager.Get_サービス事業所情報_PK_Key(c印刷_利用提供票_別表.一括印刷_包括支援センター指定時のFK_事業所)
                    ' The center test applies only when the center lookup returned a non-empty
                    ' key.
                    If "" <> o包括情報.PK_サービス事業者 AndAlso o保険証情報.SiteiJigyosyoNo43_Jno <> o包括情報.事業所番号 Then is省く = True
                End If

                ' MoveNext must run before Continue Do; otherwise the loop would read the same
                ' record again and never reach EOF.
                If is省く Then .MoveNext() : Continue Do


                ' The office kind number passed to the lookup depends on IsYobo. The office number
                ' found is then used to fetch the support office, whose kana name becomes a sort
                ' key.
                Dim iJno As Integer = If(o保険証情報.IsYobo, 46, 43)
                Dim st支援事業者番号 As String = Nothing
                mCashManager.Get_サービス事業所情報_JigyosyoNo(iJno, o保険証情報.SiteiJigyosyoNo43_Jno, st支援事業者番号, Nothing, False, "", "")
                Dim o支援事業所 = mCashManager.Get_サービス事業所情報_PK_Key(st支援事業者番号)

                With b
                    ' These sort keys are filled only for users that passed the filters, because
                    ' skipped rows never reach this point.
                    .印刷ソート用_氏名カナ = o請求_利用者情報.KanaSei & " " & o請求_利用者情報.KanaMei
                    .印刷ソート用_被保険者番号 = o保険証情報.HokensyaNo & "_" & o保険証情報.HihoNo
                    .印刷ソート用_支援事業所番号 = o保険証情報.SiteiJigyosyoNo43_Jno
                    .印刷ソート用_支援事業所名カナ = o支援事業所.名称_フリガナ

                End With

                l.Add(b)

                .MoveNext()
            Loop

            ' Shared sort settings are copied from the batch options onto the type before l.Sort
            ' runs.
            c請求_月単位情報.印刷ソート支援事業所ごと = c印刷_利用提供票_別表.一括印刷_ソート支援事業所ごと
            c請求_月単位情報.印刷ソート順 = c印刷_利用提供票_別表.一括印刷_ソート順

            ' Keyed by the monthly record instance, so each kept record maps to its own fully
            ' loaded billing object.
            Dim lstResult As New Dictionary(Of c請求_月単位情報, c請求_利用者情報)
            For Each b月単位 As c請求_月単位情報 In l
                With b月単位

                    Dim iniBase = en.請求_初期DB読込み_オプション.暫定または確定の全てのデータ
                    ' A new billing object is created and loaded with all provisional or confirmed
                    ' data for the target month; this is separate from the cached object used for
                    ' filtering.
                    Dim o請求_利用者情報 = New c請求_利用者情報(en.請求計算方式.利用提供票別表_方式)
                    '事前に保険証行と支援事業所の解決しておく
                    o請求_利用者情報.InitLoad(.FK_利用者, c印刷_利用提供票_別表.一括印刷_対象年月_YMD, iniBase, False)

                    lstResult.Add(b月単位, o請求_利用者情報)

                    ' Care manager name for sorting, in order of preference: the dialog value,
                    ' then the report staff name, then the user's care manager name.
                    .印刷ソート用_ケアマネ名 = PropRes.DlgPrintケアマネ_氏名
                    If String.IsNullOrEmpty(.印刷ソート用_ケアマネ名) Then .印刷ソート用_ケアマネ名 = o請求_利用者情報.提供票実績報告用_担当者名
                    If String.IsNullOrEmpty(.印刷ソート用_ケアマネ名) Then .印刷ソート用_ケアマネ名 = o請求_利用者情報.ケアマネージャ_氏名

                End With
            Next

            ' The sort runs after the care manager names are set, so that key is available to the
            ' comparer.
            l.Sort(New c請求_月単位情報.印刷用_ソート())


            ' Second pass, in sorted order: it computes and prints each user.
            For Each b月単位印刷用 As c請求_月単位情報 In l
                fc._DoEvents()
                ' DoEvents lets the cancel flag be set during the run; leaving here keeps the
                ' pages and index entries added so far.
                If formx.Isキャンセル Then Exit Sub

                iCount += 1
                If lblMsg IsNot Nothing Then
                    Dim o請求_利用者情報 = mCashManager.Get利用者情報(b月単位印刷用.FK_利用者)
                    With lblMsg
                        ' The shown progress is the count of printed users out of the unfiltered
                        ' record count.
                        .Text = "[ " & o請求_利用者情報.simei & " ] さんを計算中です... (" & iCount & "/" & icountMax & ")"
                        .Refresh()
                    End With
                    If pBar IsNot Nothing Then
                        With pBar
                            .Value = iCount
                            .Refresh()
                        End With
                    End If
                End If

                Dim o請求計算情報 = lstResult(b月単位印刷用)
                ' The detail grid builds its day-number and weekday header from this property, so
                ' it must be set before the user is printed.
                PropRes.DlgPrintTaisyoNengetu = o請求計算情報.請求年月_月初
                ' Users with no plan and no actual monthly data add no pages and get no index
                ' entry.
                If 0 < o請求計算情報.DB月間プラン_リスト.Count OrElse 0 < o請求計算情報.DB月間実績_リスト.Count Then
                    ' The page count before printing is the first new index. For example, if 5
                    ' pages already exist and this user adds 2, the stored indexes are 5 and 6.
                    Dim i印刷開始ページ As Integer = m印刷処理.PrintDataListOfList.Count

                    個別_提供票_実績報告_印刷処理(o請求計算情報)

                    Dim lstページインデックス As New List(Of Integer)
                    For i印刷ページ As Integer = i印刷開始ページ To m印刷処理.PrintDataListOfList.Count - 1
                        lstページインデックス.Add(i印刷ページ)
                    Next
                    If 0 < lstページインデックス.Count Then
                        ' The stored key is Clone of m請求計算情報, the working copy that make利用票データ
                        ' last rebuilt for this user.
                        pageIndexesBy請求_利用者情報.Add(c請求_利用者情報.Clone(m請求計算情報), lstページインデックス.ToArray)
                    End If

                End If
            Next

        End With

    End Sub

    ''' <summary>
    ''' Rebuilds the user's data once to find out whether any own-provider office has rows; if one
    ''' does, prints the whole sheet a single time.
    ''' </summary>
    Public Sub 個別_提供票_実績報告_印刷処理(ByVal i請求計算情報 As c請求_利用者情報)

        ' The running unit totals start from zero for each user here; Print利用提供票 does not reset
        ' them.
        mGokeiJissekiTanniSu = 0
        mGokeiYoteiTanniSu = 0
        m処理対象_事業所番号 = ""

        ' Must run first: it replaces m請求計算情報 and, through the event handler, m別表_明細行と合計行リスト,
        ' which the loop below reads.
        make利用票データ(PropRes.DlgPrintSyurui99, i請求計算情報)

        '-------------------------------------------------------------------------------------------------------------------
        Dim c事業所ごとの利用票データリスト As New cSqlString

        ' Only total rows count. Kind 99 is skipped when the dialog asks for it, and only offices
        ' of the own company are collected.
        For Each o別表 As c請求_基本 In m別表_明細行と合計行リスト
            With o別表
                If .Is合計行 = False Then Continue For
                If PropRes.DlgPrintSyurui99 AndAlso 99 = fc.ToInt(o別表.サービス種類, False) Then Continue For

                '２．その他　　自社サービスに関わる情報以外は印刷しない
                Dim o自社 = mCashManager.Get自社情報()
                If o自社.Is自社_サービス提供事業所(fc.ToInt(o別表.サービス種類, False), o別表.FK_事業所) = False Then Continue For

                '支援事業所番号で区別（年が変わると名前が変わる場合がある為）
                Dim st事業所番号 As String = o別表.事業所番号
                '処理対象事業所番号をカンマ区切りで取得していく。
                c事業所ごとの利用票データリスト.Add(st事業所番号, True, "", ",", "")
            End With
        Next

        '居宅の利用票データが一件もなかった場合は、プランの方も見ていく
        If 0 = c事業所ごとの利用票データリスト.List.Length Then
            ' Fallback to the plan sheet rows, with the same kind 99 and own-provider tests, for
            ' users who have no qualifying total rows.
            For Each o提供票 As c請求_基本 In m請求計算情報.予定_提供票リスト

                With o提供票
                    If PropRes.DlgPrintSyurui99 AndAlso 99 = fc.ToInt(o提供票.サービス種類, False) Then Continue For

                    '２．その他
                    Dim o自社 = mCashManager.Get自社情報()
                    If o自社.Is自社_サービス提供事業所(fc.ToInt(o提供票.サービス種類, False), o提供票.FK_事業所) = False Then Continue For

                    Dim st事業所番号 As String = o提供票.事業所番号
                    c事業所ごとの利用票データリスト.Add(st事業所番号, True, "", ",", "")
                End With
            Next
        End If

        '処理対象事業所があれば印刷する
        For Each 事業所番号 As String In c事業所ごとの利用票データリスト.List

            '-------------------------------------------------------------------------------------------------------------------
            Print利用提供票(PropRes.DlgPrintSyurui99, m請求計算情報, m印刷処理.PrintDataListOfList, False, "", New List(Of String))
            ' The office number is not passed on. One office found is enough to print the full
            ' sheet once, and Exit For stops any repeat.
            Exit For
        Next

    End Sub

    ''' <summary>
    ''' Adds one or more pages to pAllDataList, each with a header, up to 12 detail blocks and the
    ''' footer. The data is rebuilt from i請求データ first, so this method can be called on its own.
    ''' </summary>
    Public Sub Print利用提供票(is保険外サービスを印刷しない As Boolean, ByVal i請求データ As c請求_利用者情報, ByVal pAllDataList As List(Of List(Of c印刷_Cell)), Optional ByVal is連携 As Boolean = False, Optional ByVal i連携_加入者ID As String = "", Optional ByVal i連携_指定FK_事業所リスト As List(Of String) = Nothing)

        ' Resets the office field before the rebuild below.
        m処理対象_事業所番号 = ""

        ' After this call, m請求計算情報 holds the merged plan/actual rows that the pages read.
        make利用票データ(is保険外サービスを印刷しない, i請求データ)

        ' The merged rows are re-sorted by a helper that takes out-of-limit rows into account
        ' before pagination.
        m請求計算情報.表示印刷用_提供票リスト = c印刷_利用提供票_別表.f_sort表示印刷用_提供用リスト_限度対象外行を考慮(m請求計算情報.表示印刷用_提供票リスト, False)

        '-------------------------------------------------------------------------------
        Dim i行数 As Integer = 0

        Dim pageDataList As List(Of c印刷_Cell)
        ' Each pass makes one page. The detail method moves i行数 forward by up to 12 rows, so 30
        ' rows give pages of 12, 12 and 6; an empty list gives no page at all.
        While i行数 < m請求計算情報.表示印刷用_提供票リスト.Count

            '新規に開始 -------------------------------------------------------------------------------

            pageDataList = New List(Of c印刷_Cell)

            ' The preventive flag comes from the caller's i請求データ, and the linkage arguments are
            ' used only by the header.
            print利用提供票_印刷_ヘッダ(m請求計算情報, pageDataList, False, i請求データ.保険証情報.Is予防, is連携, i連携_加入者ID)

            print利用提供票_印刷_明細(m請求計算情報, m請求計算情報.表示印刷用_提供票リスト, pageDataList, i行数)

            '最後 -------------------------------------------------------------------------------
            'フッタを印刷
            c印刷_利用提供票_別表.s_Print居宅版Free版_情報(pageDataList, True, False, 1780)

            ' A page is appended only after its footer cells are added.
            pAllDataList.Add(pageDataList)

        End While


    End Sub


    ''' <summary>
    ''' Works out the office and planner names for the header from the user's billing data; all
    ''' three outputs are cleared first, so a missing source leaves an empty string.
    ''' </summary>
    Private Sub set包括支援センターと委託事業所情報(ByVal i請求データ As c請求_利用者情報, ByRef o居宅または包括事業所名 As String, ByRef o委託事業所名 As String, ByRef oケアプランナー名 As String)
        o居宅または包括事業所名 = ""
        o委託事業所名 = ""
        oケアプランナー名 = ""
        With i請求データ


            'ケアマネージャー
            '包括
            If .提供票実績報告用_担当者名 <> "" Then
                '印刷プロパティから取得するパターン(総括ケアマネージャーなどを記入する場合がある)
                'この場合PrintOptionSenmonは無視される
                oケアプランナー名 = .提供票実績報告用_担当者名
            Else
                '通常
                oケアプランナー名 = .ケアマネージャ_氏名
                ' The specialist number is put before the name only when PrintOptionSenmon is off
                ' and a number exists; an explicit report staff name skips this step.
                If PropIni.PrintOptionSenmon = False AndAlso .ケアマネージャ_専門員番号 <> "" Then
                    oケアプランナー名 = .ケアマネージャ_専門員番号 & " " & oケアプランナー名
                End If
            End If


            'タイトルの下は継続中の保険証情報で判断する。
            If .保険証情報.Is予防 = True Then
                ' Preventive users show the support center. The plan office is added as the
                ' delegated office only when its number is non-empty and differs from the center's
                ' number.
                o居宅または包括事業所名 = .保険証情報.月末の包括支援センター_事業所名
                '居宅のヒストリーが同一の時は印刷しない・・・
                If "" <> .保険証情報.月末の居宅サービス計画_事業所番号 AndAlso .保険証情報.月末の包括支援センター_事業所番号 <> .保険証情報.月末の居宅サービス計画_事業所番号 Then
                    o委託事業所名 = .保険証情報.月末の居宅サービス計画_事業所名
                End If
            Else
                ' Non-preventive users show only the month-end home care plan office; the
                ' delegated name stays empty.
                o居宅または包括事業所名 = .保険証情報.月末の居宅サービス計画_事業所名
            End If
        End With
    End Sub


    ''' <summary>
    ''' Draws one page's grid: a header row, a day-number row and a weekday row, then 12 blocks,
    ''' each with a time, name, code and units column and a plan row and an actual row of 31 day
    ''' cells plus a count cell. A summary table follows. io行数 is advanced once for each block that
    ''' is filled from the list.
    ''' </summary>
    Private Sub print利用提供票_印刷_明細(i請求データ As c請求_利用者情報, ByRef i予定と実績マージ済み_提供票リスト As List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行), pageDataList As List(Of c印刷_Cell), ByRef io行数 As Integer)

        Dim tmp1 As c印刷_Cell = Nothing
        Dim tmp2 As c印刷_Cell

        ' Dark gray, used for the text of out-of-limit rows and for the B row label of the
        ' summary.
        Dim 対象外背景色 = Color.FromArgb(64, 64, 64)


        '縞々の場合
        Dim o行背景色 As Color
        ' DlgPrintAmikake picks the shade for weekend and holiday cells: 0 is darker, 1 is
        ' lighter, and any other value gives white.
        Select Case PropRes.DlgPrintAmikake
            Case 0 : o行背景色 = Color.FromArgb(212, 212, 212)
            Case 1 : o行背景色 = Color.FromArgb(232, 232, 232)
            Case Else : o行背景色 = Color.White
        End Select


        '1行目は、タイトル行
        '2行目で、日付部分の設定が必要
        Dim sw_詳細の右端 As Integer = 2670 + 20
        Dim sw_時間と内容の右端 As Integer = 200

        Dim tpm As New c印刷_Cell

        With tpm
            .Text1 = "提供時間帯"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター

            .left = 0
            .top = 516
            .width = 210
            .height = 120
        End With
        pageDataList.Add(tpm)
        ' Index of the first header cell. Each block's time cell is copied below the cell held at
        ' this index.
        Dim i明細の先頭 As Integer = pageDataList.Count - 1

        ' Each CellCopy call with 右 adds the next header cell after the previous one in
        ' pageDataList.
        tpm = tpm.CellCopy(tpm, pageDataList, en.印刷セル_コピー方向.右, 1)

        With tpm
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "  サービス内容"
            ' Width is right edge minus left minus 200, so the description column stops where the
            ' units column begins.
            .width = sw_詳細の右端 - .left - sw_時間と内容の右端
        End With

        ' The x position where the description column starts; the day columns are placed 430 units
        ' to its right.
        Dim i開始X As Integer = tpm.left


        tpm = tpm.CellCopy(tpm, pageDataList, en.印刷セル_コピー方向.右, 1)
        With tpm
            .Text1 = "実績単位数*"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = sw_詳細の右端 - .left
        End With
        ' tmp1 follows the units column downward. Each block copies its unit cell below tmp1 and
        ' then moves tmp1 onto that new cell.
        tmp1 = tpm

        ' Offset of the first day column from the description column's left edge; the code cell of
        ' each block uses this offset minus 20.
        Dim sw日付開始 As Integer = 430
        Dim i日付開始 As Integer


        tpm = tpm.CellCopy(tpm, pageDataList, en.印刷セル_コピー方向.右, 1)
        With tpm
            .Text1 = "日付"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター

            .left = i開始X + sw日付開始
            .width = 100
            ' The label sits in the lower part of the header. With the header at top 516 and
            ' height 120, this gives top 556 and height 40.
            .top = tpm.top + (tpm.height - 80)
            .height = 40

            ' Index of the 日付 label; the weekday label is placed below it.
            i日付開始 = pageDataList.Count - 1
        End With

        '31日分印刷する。
        Dim iDay As Integer
        Dim 年度月 As Date = Nothing
        ' Always 31 cells. For a shorter month the Y-M-D string fails IsDate and the cell stays
        ' blank; DateSerial would roll over into the next month, so its value is used only after
        ' IsDate passes.
        For iDay = 1 To 31

            tpm = tpm.CellCopy(tpm, pageDataList, en.印刷セル_コピー方向.右, 1)
            With tpm
                .BackColor = Color.White
                年度月 = DateSerial(fc.d日付関係.西暦Y_Int(PropRes.DlgPrintTaisyoNengetu), fc.d日付関係.西暦M_Int(PropRes.DlgPrintTaisyoNengetu), iDay)
                Dim stYmd As String = fc.d日付関係.西暦Y_Int(PropRes.DlgPrintTaisyoNengetu) & "-" & fc.d日付関係.西暦M_Int(PropRes.DlgPrintTaisyoNengetu) & "-" & iDay
                ' Blank cells for missing days keep the column layout the same for every month.
                If IsDate(stYmd) Then
                    .Text1 = iDay

                    Dim iDowOfIndex As Integer = fc.d日付関係.曜日_Index(年度月, True)
                    ' Weekday index 1 or below, or 7, counts as a weekend here; holidays from the
                    ' cached calendar are shaded as well.
                    If iDowOfIndex <= 1 Or iDowOfIndex = 7 OrElse mCashManager.Holiday.IsHoliday(年度月) Then
                        .BackColor = o行背景色
                    End If
                    ' The circle mark comes from a separate holiday registry, not from the cache
                    ' used for shading.
                    If cデータ_登録_祝祭日.IsHoliday(年度月) Then .WithCircle = 17
                Else
                    .Text1 = ""
                End If
                .width = 52
            End With
        Next


        tpm = tpm.CellCopy(tpm, pageDataList, en.印刷セル_コピー方向.右, 1)
        With tpm
            .BackColor = Color.White
            .Text1 = "合計"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .width = sw_詳細の右端 - .left - sw_時間と内容の右端
        End With

        'ヘッダ ------x
        tmp2 = pageDataList(i日付開始)

        ' The weekday row starts below the 日付 label and reuses its position.
        tpm = tpm.CellCopy(tmp2, pageDataList, en.印刷セル_コピー方向.下, 1)

        With tpm
            .Text1 = "曜日"
        End With

        ' Index of the 曜日 label. The 31 day cells are added right after it, so index + iDay finds
        ' day iDay; the first plan row relies on this.
        Dim iM明細数_月 As Integer = pageDataList.Count - 1

        For iDay = 1 To 31
            tpm = tpm.CellCopy(tpm, pageDataList, en.印刷セル_コピー方向.右, 1)
            With tpm
                .BackColor = Color.White
                年度月 = DateSerial(fc.d日付関係.西暦Y_Int(PropRes.DlgPrintTaisyoNengetu), fc.d日付関係.西暦M_Int(PropRes.DlgPrintTaisyoNengetu), iDay)
                Dim stYmd As String = fc.d日付関係.西暦Y_Int(PropRes.DlgPrintTaisyoNengetu) & "-" & fc.d日付関係.西暦M_Int(PropRes.DlgPrintTaisyoNengetu) & "-" & iDay
                If IsDate(stYmd) Then

                    ' Only the first character of the weekday name is printed.
                    .Text1 = Mid(fc.d日付関係.曜日_String(年度月), 1, 1)


                    Dim iDowOfIndex As Integer = fc.d日付関係.曜日_Index(年度月, True)

                    If iDowOfIndex <= 1 Or iDowOfIndex = 7 OrElse mCashManager.Holiday.IsHoliday(年度月) Then .BackColor = o行背景色

                    ' In the weekday row Sundays get a circle, Sundays are drawn in red and
                    ' Saturdays in blue; holidays get shading only.
                    If 1 = iDowOfIndex Then
                        '日曜日に丸をつける
                        .WithCircle = 17
                    End If

                    '日曜日は赤、土曜日は青に
                    If iDowOfIndex <= 1 Then
                        .FontColor = Color.Red
                    ElseIf iDowOfIndex = 7 Then
                        .FontColor = Color.Blue
                    Else
                        .FontColor = Color.Black
                    End If
                Else
                    .Text1 = ""
                End If
                .width = 52
            End With
        Next

        tpm = tpm.CellCopy(tpm, pageDataList, en.印刷セル_コピー方向.右, 1)
        With tpm
            .FontColor = Color.Black
            .BackColor = Color.White
            .Text1 = "回数"
            .width = sw_詳細の右端 - .left - sw_時間と内容の右端
        End With

        ' A bold frame cell spanning the full grid width, placed at the first header cell's left,
        ' top and height.
        tpm = New c印刷_Cell
        pageDataList.Add(tpm)
        With tpm
            tmp2 = pageDataList(i明細の先頭)
            .left = tmp2.left
            .height = tmp2.height
            .top = tmp2.top

            .width = sw_詳細の右端
            .FrameBold = 4
        End With

        ' Two rolling anchors: 月初め行 is the previous block's time cell and 月終り行 is the label of the
        ' row above. Each new block is copied below them.
        Dim i対象利用者_月初め行 As Integer = i明細の先頭
        Dim i対象利用者_月終り行 As Integer = iM明細数_月


        '繰り返し、月の枠
        Dim m月一実回数指定 As Boolean = False
        Dim e明細部 As c請求_基本 = Nothing
        Dim 処理が継続中です As Boolean = True

        Dim id予定明細部 As Integer

        Dim iサービスコード As Integer

        Dim i通所通院加算指定 As Boolean

        Dim b月一月額 As Boolean

        ' Exactly 12 blocks are drawn on each page. Once the rows run out, 処理が継続中です is false and
        ' the remaining blocks get frames with no text.
        For 月次 As Integer = 1 To 12

            処理が継続中です = io行数 < i予定と実績マージ済み_提供票リスト.Count

            'タイトル行 -----------------------------

            Dim 対象外色 = Color.Black
            ' Reset for each block; when set, the per-day counts of the plan and actual rows stay
            ' blank.
            Dim is一月につき As Boolean = False

            i明細の先頭 = i対象利用者_月初め行
            tmp2 = pageDataList(i明細の先頭)
            ' The time cell of this block is copied below the previous block's time cell, or below
            ' the header for the first block.
            tpm = tpm.CellCopy(tmp2, pageDataList, en.印刷セル_コピー方向.下, 1)

            With tpm
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9

                .FontBold = True

                .height = 76

                .Text1 = ""
                .Text2 = ""
                .Text3 = ""

                ' The row index is kept for this block, because io行数 only moves forward at the end
                ' of the block.
                id予定明細部 = io行数

                If 処理が継続中です Then

                    ' The actual row is preferred. The plan row is used when the actual one is
                    ' missing or has no office key.
                    e明細部 = i予定と実績マージ済み_提供票リスト(id予定明細部).実績_提供票

                    ' The plan row is not checked for Nothing after this fallback.
                    If e明細部 Is Nothing OrElse "" = e明細部.FK_事業所 Then
                        e明細部 = i予定と実績マージ済み_提供票リスト(id予定明細部).予定_提供票
                    End If

                    '限度基準対象外の場合
                    If e明細部.Is限度基準対象外_データ Then
                        対象外色 = 対象外背景色
                    End If
                    ' Out-of-limit rows are drawn in dark gray here and in every other cell of the
                    ' block.
                    .FontColor = 対象外色

                    iサービスコード = fc.ToInt(e明細部.サービス種類, False)

                    b月一月額 = False
                    If iサービスコード = 71 Then
                        If Mid(e明細部.サービスコード, 1, 1) = "1" Then
                            If e明細部.Is夜間訪問_基本_スケジュール = False Then
                                b月一月額 = True
                            End If
                        End If
                    End If

                    i通所通院加算指定 = False

                    If iサービスコード = 73 Or iサービスコード = 75 Then
                        If e明細部.Is小規模多機能_初期加算の期間_スケジュール = False Then
                            i通所通院加算指定 = True
                        End If
                    End If

                    ' Time text is written only for detail rows that are none of the listed
                    ' special kinds; other rows leave the time cell empty.
                    If e明細部.Is明細行 Then
                        If e明細部.Is市町村独自加算行 = False AndAlso e明細部.Is医療訪問看護減算 = False AndAlso e明細部.Is期間あり_スケジュール = False AndAlso e明細部.Is地域密着型_7X_減算独立行 = False AndAlso e明細部.Is地域密着型_7X_初期加算行 = False Then


                            ' The start time goes first. Transport rows keep only this start time,
                            ' and other rows then add the end time or the all-day form.
                            .Text1 = fc.d日付関係.時間HM(e明細部.サービス開始_日時, False)

                            '通院乗降行
                            If e明細部.Is通院乗降 Then
                            Else

                                ' For kinds 99, 73, 75 and 77, a span from 00:00 to 23:59 is
                                ' treated as all day. The time is blanked, and a stay label is
                                ' shown only for a licensed edition with the service-type display
                                ' option on.
                                Dim is終日表示 As Boolean = False
                                If iサービスコード = 99 OrElse iサービスコード = 73 OrElse iサービスコード = 75 OrElse iサービスコード = 77 Then
                                    If CDate("00:00") = CDate(fc.d日付関係.時間HM(e明細部.サービス開始_日時, False)) AndAlso CDate("23:59") = CDate(fc.d日付関係.時間HM(e明細部.サービス終了_日時, False)) Then
                                        '空で良い
                                        .Text1 = ""
                                        If fc.Is複合型サービス版_認証済み AndAlso e明細部.Is小規模多機能_提供票ビュー用_サービス種別_宿泊 AndAlso PropRes.Is小多機能サービス種別表示 Then
                                            .Text1 = "　(宿泊)"
                                        ElseIf fc.Is小規模多機能版_認証済み AndAlso e明細部.Is小規模多機能_提供票ビュー用_サービス種別_宿泊 AndAlso PropRes.Is小多機能サービス種別表示 Then
                                            .Text1 = "　(宿泊)"
                                        End If

                                        is終日表示 = True
                                    End If
                                End If


                                ' When the service-type display option and a licensed edition
                                ' apply, the time becomes "start～end" and the second line names
                                ' the service type; otherwise the end time goes on the second
                                ' line.
                                If is終日表示 Then
                                ElseIf fc.Is複合型サービス版_認証済み AndAlso PropRes.Is小多機能サービス種別表示 Then
                                    .Text1 &= "～" & fc.d日付関係.時間HM(e明細部.サービス終了_日時, False)

                                    If e明細部.Is小規模多機能_提供票ビュー用_サービス種別_通い Then
                                        .Text2 = "　(通い)"
                                    ElseIf e明細部.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 Then
                                        .Text2 = "　(訪問介護)"
                                    ElseIf e明細部.Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 Then
                                        .Text2 = "　(訪問看護)"
                                    End If
                                ElseIf fc.Is小規模多機能版_認証済み AndAlso PropRes.Is小多機能サービス種別表示 Then
                                    .Text1 &= "～" & fc.d日付関係.時間HM(e明細部.サービス終了_日時, False)

                                    If e明細部.Is小規模多機能_提供票ビュー用_サービス種別_通い Then
                                        .Text2 = "　(通い)"
                                    ElseIf e明細部.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 Then
                                        .Text2 = "　(訪問)"
                                    End If
                                Else
                                    .Text1 &= " ～"
                                    .Text2 = "   " & fc.d日付関係.時間HM(e明細部.サービス終了_日時, False)
                                End If
                            End If

                        End If
                    End If


                    ' Addition rows and terminal care rows never show a time, even if one was
                    ' written above.
                    If e明細部.Is介護職員処遇改善加算行 OrElse e明細部.Is特地加算行や中山間地域行 Then
                        .Text1 = ""
                        .Text2 = ""
                    End If

                    If e明細部.Is訪問看護_ターミナルケア本体行 Then
                        .Text1 = ""
                        .Text2 = ""
                    End If


                    ' is減算の時以外 is an Integer, so the test below mixes Boolean And Integer. True
                    ' widens to -1, and -1 And 1 is 1, so the condition holds only when is福祉 is
                    ' true and the code starts with "2" or is one of the listed rows.
                    Dim is回数あり記入項目 As Boolean = (61 = iサービスコード Or 65 = iサービスコード Or 66 = iサービスコード Or 73 = iサービスコード Or 75 = iサービスコード)
                    Dim is福祉 As Boolean = (71 = iサービスコード)
                    Dim is減算の時以外 As Integer
                    If "2" = Mid(e明細部.サービスコード, 1, 1) Then
                        is減算の時以外 = 1
                    ElseIf e明細部.Is市町村独自加算行 OrElse e明細部.Is医療訪問看護減算 Then
                        is減算の時以外 = 1
                    Else
                        is減算の時以外 = 0
                    End If

                    ' Turns on the page-wide count display only when the ini option for monthly
                    ' services allows it.
                    If (is回数あり記入項目 Or (is福祉 And is減算の時以外)) Then
                        If PropIni.Print月一サービス_実回数印刷 = True Then
                            m月一実回数指定 = True
                        End If

                    End If


                    ' Monthly-unit rows, including the addition rows the two s_set helpers change,
                    ' show no per-day counts.
                    If e明細部.算定単位 = en.スケジュール_算定単位.一月につき Then
                        is一月につき = True
                    End If

                End If

                ' This block's time cell becomes the anchor for the next block and for this
                ' block's frame.
                i対象利用者_月初め行 = pageDataList.Count - 1
            End With

            ' The name cell is copied below the previous block's name cell; i明細の先頭 + 1 is the
            ' description column of that block.
            tmp2 = pageDataList(i明細の先頭 + 1)
            tpm = tpm.CellCopy(tmp2, pageDataList, en.印刷セル_コピー方向.下, 1)

            With tpm
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                .FontName = "ＭＳ Ｐゴシック"
                .Fontsize = 10

                .FontBold = True
                .height = 76

                .Text1 = ""
                .Text2 = " "
                .Text3 = ""

                If 処理が継続中です Then

                    ' Long names are split after 8 characters. For example, a 12-character name
                    ' prints as 8 characters on the first line and 4 on the second.
                    Dim st1 As String = ""
                    Dim st2 As String = ""
                    Dim 字サイズ As Integer = .Fontsize

                    If PropIni.PrintOption利用提供票_福祉用具で商品名を印刷 Then
                        Dim b As Boolean = e明細部.Is福祉用具
                        Dim stHinmei As String = e明細部.福祉用具用_商品名
                        Dim stSabisu As String = e明細部.サービス名称

                        st1 = e明細部.サービス名称

                        If Len(e明細部.サービス名称) > 8 Then
                            st1 = Mid(e明細部.サービス名称, 1, 8)
                            st2 = Mid(e明細部.サービス名称, 9)
                        End If
                        If b Then
                            ' When both the ini and dialog options are on for welfare equipment
                            ' with a product name, the first line is the full service name and the
                            ' second is the product name cut to 22 half-width characters, in size
                            ' 7.
                            If PropRes.DlgPrint利用提供票_福祉用具で商品名を印刷 Then
                                If "" <> stHinmei Then
                                    字サイズ = 7
                                    st2 = fc.s文字関係.Mid_半角文字数指定(stHinmei, 22, True)
                                    st1 = stSabisu
                                End If
                            End If
                        End If
                    Else
                        st1 = e明細部.サービス名称
                        If Len(e明細部.サービス名称) > 8 Then
                            st1 = Mid(e明細部.サービス名称, 1, 8)
                            st2 = Mid(e明細部.サービス名称, 9)
                        End If
                    End If
                    ' The two lines go into frameless overlay cells on top of the framed cell.
                    ' Each is (76 - 4) / 2 = 36 high; the first is moved down by 4 and the second
                    ' sits below it, moved down by 2 more.
                    Dim tmpx As c印刷_Cell = tpm.CellCopy(pageDataList, en.印刷セル_コピー方向.同位置)

                    With tmpx
                        .FontColor = 対象外色
                        .FontSet(字サイズ, "ＭＳ ゴシック", False)
                        .height = (.height - 4) / 2
                        .NoFrame = True
                        .top += 4
                        .Text1 = st1
                    End With

                    With tmpx.CellCopy(pageDataList, en.印刷セル_コピー方向.下)
                        .top += 2
                        .Text1 = st2
                    End With
                End If

            End With


            ' The code cell overlays the name cell. It is moved down by half its height (38),
            ' moved right by 430 - 20, given zero width and right-aligned, so the text ends at the
            ' left of the day columns.
            tpm = tpm.CellCopy(tpm, pageDataList, en.印刷セル_コピー方向.同位置, 1)

            With tpm
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ

                .FontName = "ＭＳ Ｐゴシック"
                .Fontsize = 9
                .FontBold = True
                .NoFrame = True

                .height = 76

                .top += .height / 2
                .left += sw日付開始 - 20
                .width = 0


                .Text1 = ""
                .Text2 = " "
                .Text3 = ""

                If 処理が継続中です Then
                    .FontColor = 対象外色

                    ' Kind 99 prints as "(外-code)"; other kinds print the kind and code together
                    ' with a small extra indent, which is narrower for welfare equipment when
                    ' product names are printed.
                    If iサービスコード = 99 Then
                        .Text1 = "(外-" & e明細部.サービスコード & ") "
                    Else
                        If e明細部.Is福祉用具 AndAlso PropRes.DlgPrint利用提供票_福祉用具で商品名を印刷 Then
                            .left += 6
                        Else
                            .left += 14
                        End If
                        .Text1 = "(" & iサービスコード & e明細部.サービスコード & ") "
                    End If
                End If
            End With

            ' The discounted units are used when they are positive, otherwise the base units;
            ' addition rows use the amount at index 0 instead.
            Dim i予定回数 As Integer = 0
            Dim i実績回数 As Integer = 0

            ' The units column cell for this block is copied below tmp1, and tmp1 then moves onto
            ' it.
            tpm = tpm.CellCopy(tmp1, pageDataList, en.印刷セル_コピー方向.下, 1)
            With tpm
                .NoFrame = False
                .height = 76
                tmp1 = tpm
            End With


            ' The upper half shows "(@units*count)" and the lower half shows their product. For
            ' example, 250 units over 4 times prints "(@250*4)" above and "1,000" below.
            tpm = tpm.CellCopy(tmp1, pageDataList, en.印刷セル_コピー方向.同位置, 1)

            With tpm

                .NoFrame = True
                .FontBold = False

                .height = 76 / 2
                .width = sw_詳細の右端 - .left

                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ

                If 処理が継続中です Then
                    .FontColor = 対象外色

                    i予定回数 = i予定と実績マージ済み_提供票リスト(id予定明細部).予定_提供票.サービス単位数
                    If 0 < i予定と実績マージ済み_提供票リスト(id予定明細部).予定_提供票.割引後単位数 Then
                        i予定回数 = i予定と実績マージ済み_提供票リスト(id予定明細部).予定_提供票.割引後単位数
                    End If

                    If e明細部.Is介護職員処遇改善加算行 OrElse e明細部.Is特地加算行や中山間地域行 Then
                        i予定回数 = i予定と実績マージ済み_提供票リスト(id予定明細部).予定_提供票.公費含むサービス単位数_金額(0)
                    End If

                    i実績回数 = i予定と実績マージ済み_提供票リスト(id予定明細部).実績_提供票.サービス単位数

                    If 0 < i予定と実績マージ済み_提供票リスト(id予定明細部).実績_提供票.割引後単位数 Then
                        i実績回数 = i予定と実績マージ済み_提供票リスト(id予定明細部).実績_提供票.割引後単位数
                    End If

                    If e明細部.Is介護職員処遇改善加算行 OrElse e明細部.Is特地加算行や中山間地域行 Then
                        i実績回数 = i予定と実績マージ済み_提供票リスト(id予定明細部).実績_提供票.公費含むサービス単位数_金額(0)
                    End If

                    ' Welfare equipment always counts as 1 time. With a count of zero, both halves
                    ' stay empty.
                    Dim iKaisu As Integer = i予定と実績マージ済み_提供票リスト(id予定明細部).実績_提供票.公費含む回数(0)
                    If 0 < iKaisu Then
                        If i予定と実績マージ済み_提供票リスト(id予定明細部).実績_提供票.Is福祉用具 Then iKaisu = 1
                        .Text1 = "(@" & i実績回数 & "*" & iKaisu & ") "
                    End If
                End If

            End With


            tpm = tpm.CellCopy(tpm, pageDataList, en.印刷セル_コピー方向.下, 1)

            With tpm
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Fontsize = 11
                .FontBold = True
                If 処理が継続中です Then
                    .FontColor = 対象外色

                    Dim iKaisu As Integer = i予定と実績マージ済み_提供票リスト(id予定明細部).実績_提供票.公費含む回数(0)
                    If 0 < iKaisu Then
                        If i予定と実績マージ済み_提供票リスト(id予定明細部).実績_提供票.Is福祉用具 Then iKaisu = 1
                        .Text1 = Format(i実績回数 * iKaisu, "##,##0")
                        ' Out-of-limit actual rows show their total in angle brackets, such as
                        ' "<1,000>", which matches the note printed in the summary.
                        If i予定と実績マージ済み_提供票リスト(id予定明細部).実績_提供票.Is限度基準対象外_データ Then .Text1 = "<" & .Text1 & ">"
                        .Text1 &= " "
                    End If

                    ' The running sums skip kind 99. Welfare equipment adds its units once if its
                    ' count is positive; other rows add units times count.
                    If 99 <> iサービスコード Then
                        If i予定と実績マージ済み_提供票リスト(id予定明細部).実績_提供票.Is福祉用具 Then
                            If 0 < i予定と実績マージ済み_提供票リスト(id予定明細部).実績_提供票.公費含む回数(0) Then
                                mGokeiJissekiTanniSu += i実績回数
                            End If
                        Else
                            mGokeiJissekiTanniSu += (i実績回数 * i予定と実績マージ済み_提供票リスト(id予定明細部).実績_提供票.公費含む回数(0))
                        End If

                        If i予定と実績マージ済み_提供票リスト(id予定明細部).予定_提供票.Is福祉用具 Then
                            If 0 < i予定と実績マージ済み_提供票リスト(id予定明細部).予定_提供票.公費含む回数(0) Then
                                mGokeiYoteiTanniSu += i予定回数
                            End If
                        Else
                            mGokeiYoteiTanniSu += (i予定回数 * i予定と実績マージ済み_提供票リスト(id予定明細部).予定_提供票.公費含む回数(0))
                        End If

                    End If
                End If

            End With

            ' The plan row is placed below the label of the row above: the weekday label for the
            ' first block, the previous block's 実績 label after that.
            iM明細数_月 = i対象利用者_月終り行
            tmp2 = pageDataList(iM明細数_月)

            tpm = tpm.CellCopy(tmp2, pageDataList, en.印刷セル_コピー方向.下, 1)
            With tpm
                .FontColor = Color.Black
                .FontName = "ＭＳ ゴシック"
                .height = 76 / 2
                .Text1 = "予定"
            End With

            ' Index of the 予定 label. The 実績 label and its day cells are copied below this label
            ' and below the 31 cells that follow it.
            Dim idMADE明細部 As Integer = pageDataList.Count - 1

            For iDay = 1 To 31

                ' Each day cell is copied below the matching cell of the row above, found as the
                ' anchor index + iDay.
                tmp2 = pageDataList(iM明細数_月 + iDay)
                tpm = tpm.CellCopy(tmp2, pageDataList, en.印刷セル_コピー方向.下, 1)

                With tpm
                    ' Every plan cell is shaded first, so the weekend test below changes nothing
                    ' in this row.
                    .BackColor = o行背景色
                    ' Days here come from the billing month and a Japanese-era date string. A day
                    ' that does not exist gives a string that IsDate rejects.
                    Dim 日付 As Date = DateSerial(fc.d日付関係.西暦Y_Int(i請求データ.請求年月_月初), fc.d日付関係.西暦M_Int(i請求データ.請求年月_月初), iDay)
                    Dim st表示YMD As String = fc.d日付関係.和暦YMD(日付, False)
                    If IsDate(st表示YMD) Then
                        Dim iDowOfIndex As Integer = fc.d日付関係.曜日_Index(CDate(st表示YMD), True)

                        If iDowOfIndex <= 1 Or iDowOfIndex = 7 OrElse mCashManager.Holiday.IsHoliday(CDate(st表示YMD)) Then
                            .BackColor = o行背景色
                        End If

                    End If


                    .FontColor = Color.Black
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 11
                    .FontBold = True

                    .height = 76 / 2

                    .Text1 = ""
                    .Text2 = ""
                    .Text3 = ""

                    If 処理が継続中です AndAlso False = is一月につき Then
                        .FontColor = 対象外色

                        ' Shows the scheduled count for the day from the plan date list, and
                        ' leaves zero blank.
                        Dim iScheduleCount As Integer = i予定と実績マージ済み_提供票リスト(id予定明細部).予定_提供票.日付リスト.サービス日(8, iDay)
                        If iScheduleCount > 0 Then .Text1 = iScheduleCount

                    End If
                End With
            Next


            ' After the For loop iDay is 32, so anchor + 32 is the cell right after day 31 of the
            ' row above: the count column.
            tmp2 = pageDataList(iM明細数_月 + iDay)
            tpm = tpm.CellCopy(tmp2, pageDataList, en.印刷セル_コピー方向.下, 1)
            With tpm
                .NoFrame = False
                .BackColor = Color.White
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
                .FontBold = True
                .height = 76 / 2

                .Text1 = ""
                .Text2 = ""
                .Text3 = ""


                If 処理が継続中です Then
                    .FontColor = 対象外色

                    ' The count cell shows the count at index 0. Welfare equipment with a positive
                    ' count at index 8 shows 1, and a zero count shows a blank space. When the
                    ' page-wide flag is on, the index-8 count is added in parentheses.
                    Dim iKaisu = i予定と実績マージ済み_提供票リスト(id予定明細部).予定_提供票.公費含む回数(0)
                    If i予定と実績マージ済み_提供票リスト(id予定明細部).予定_提供票.Is福祉用具 Then
                        If 0 < i予定と実績マージ済み_提供票リスト(id予定明細部).予定_提供票.公費含む回数(8) Then
                            iKaisu = 1
                        End If
                    End If

                    If iKaisu = 0 Then
                        .Text1 = " "
                    Else
                        .Text1 = CStr(iKaisu)
                    End If


                    If m月一実回数指定 Then
                        .Text1 &= "(" & i予定と実績マージ済み_提供票リスト(id予定明細部).予定_提供票.公費含む回数(8) & ")"
                    End If

                End If


            End With
            tmp2 = pageDataList(idMADE明細部)
            tpm = tpm.CellCopy(tmp2, pageDataList, en.印刷セル_コピー方向.下, 1)
            With tpm
                .FontColor = Color.Black

                .height = 76 / 2
                .Text1 = "実績"
            End With

            ' The 実績 label becomes the anchor that the next block's 予定 label and its days are
            ' copied below.
            i対象利用者_月終り行 = pageDataList.Count - 1

            For iDay = 1 To 31
                tmp2 = pageDataList(idMADE明細部 + iDay)
                tpm = tpm.CellCopy(tmp2, pageDataList, en.印刷セル_コピー方向.下, 1)
                With tpm
                    ' Unlike the plan row, actual cells start white and are shaded only on
                    ' weekends and holidays.
                    .BackColor = Color.White
                    Dim 日付 As Date = DateSerial(fc.d日付関係.西暦Y_Int(i請求データ.請求年月_月初), fc.d日付関係.西暦M_Int(i請求データ.請求年月_月初), iDay)
                    Dim st表示YMD As String = fc.d日付関係.和暦YMD(日付, False)
                    If IsDate(st表示YMD) Then
                        Dim iDowOfIndex As Integer = fc.d日付関係.曜日_Index(CDate(st表示YMD), True)

                        If iDowOfIndex <= 1 Or iDowOfIndex = 7 OrElse mCashManager.Holiday.IsHoliday(CDate(st表示YMD)) Then
                            .BackColor = o行背景色
                        End If

                    End If

                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 11
                    .FontBold = True

                    .height = 76 / 2

                    .Text1 = ""
                    .Text2 = ""
                    .Text3 = ""

                    ' Per-day actual counts come from the actual row's date list, in the same way
                    ' as the plan row.
                    If 処理が継続中です AndAlso False = is一月につき Then
                        .FontColor = 対象外色
                        Dim iScheduleCount As Integer = i予定と実績マージ済み_提供票リスト(id予定明細部).実績_提供票.日付リスト.サービス日(8, iDay)
                        If iScheduleCount > 0 Then .Text1 = iScheduleCount

                    End If

                End With
            Next

            ' iDay is 32 again here, which places the actual count cell in the count column.
            tmp2 = pageDataList(idMADE明細部 + iDay)
            tpm = tpm.CellCopy(tmp2, pageDataList, en.印刷セル_コピー方向.下, 1)

            With tpm
                .BackColor = Color.White
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
                .FontBold = True
                .height = 76 / 2

                .Text1 = ""
                .Text2 = ""
                .Text3 = ""


                If 処理が継続中です Then
                    .FontColor = 対象外色

                    ' Same count rules as the plan count cell, applied to the actual row.
                    Dim iKaisu = i予定と実績マージ済み_提供票リスト(id予定明細部).実績_提供票.公費含む回数(0)
                    If i予定と実績マージ済み_提供票リスト(id予定明細部).実績_提供票.Is福祉用具 Then
                        If 0 < i予定と実績マージ済み_提供票リスト(id予定明細部).実績_提供票.公費含む回数(8) Then
                            iKaisu = 1
                        End If
                    End If

                    If iKaisu = 0 Then
                        .Text1 = " "
                    Else
                        .Text1 = CStr(iKaisu)
                    End If


                    If m月一実回数指定 Then
                        .Text1 &= "(" & i予定と実績マージ済み_提供票リスト(id予定明細部).実績_提供票.公費含む回数(8) & ")"
                    End If
                End If


            End With

            ' A bold frame over the whole block. It uses the time cell's left, top and height of
            ' 76, which covers the plan and actual rows of 38 each.
            tmp2 = pageDataList(i対象利用者_月初め行)
            tpm = New c印刷_Cell
            pageDataList.Add(tpm)
            With tpm
                .FrameBold = 4
                .left = tmp2.left
                .height = tmp2.height
                .top = tmp2.top

                .width = sw_詳細の右端
            End With
            ' io行数 moves forward only for blocks that were filled, so the caller's page loop stops
            ' after the last row.
            If 処理が継続中です Then
                io行数 += 1
            End If

        Next
        ' The summary area is placed below the last block's time cell.
        tmp2 = pageDataList(i対象利用者_月初め行)
        tpm = tpm.CellCopy(tmp2, pageDataList, en.印刷セル_コピー方向.下, 1)

        ' Real totals are printed only on the page that finishes the list; pages before it show
        ' "*****".
        Dim is全ての行印刷 As Boolean = io行数 >= i予定と実績マージ済み_提供票リスト.Count

        Dim tanniY As Integer = 250

        With tpm

            .FontSet(14 - 3, "ＭＳ ゴシック", True)

            .FontColor = Color.Black
            .FrameBold = 4

            .top += 30

            ' The label column is 500 wide and starts at 2690 - 500 - 750 = 1440, leaving three
            ' columns of 250 that end at the right edge.
            .width = tanniY * 2
            .left = sw_詳細の右端 - .width - tanniY * 3

            .height = 48
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

        End With

        ' tpm1A holds the heading row; the A to D labels are stacked below it.
        Dim tpm1A As c印刷_Cell = tpm
        tpm = tpm.CellCopy(pageDataList, en.印刷セル_コピー方向.下)

        With tpm
            .Text1 = "Ａ. 区分支給限度内"
            .BackColor = o行背景色
        End With

        ' tpm5 and tpm6 hold the A and B row cells; each column's values are copied to the right
        ' of them, and they then move one column right.
        Dim tpm5 As c印刷_Cell = tpm

        tpm = tpm.CellCopy(pageDataList, en.印刷セル_コピー方向.下)

        With tpm
            .height = 44
            .FontSet(14 - 4, "ＭＳ ゴシック", False)
            .FontColor = 対象外背景色
            .BackColor = Color.White
            .Text1 = "Ｂ. 区分支給限度外"

        End With

        Dim tpm6 As c印刷_Cell = tpm
        tpm = tpm.CellCopy(pageDataList, en.印刷セル_コピー方向.下)
        tpm.Text1 = "Ｃ. 超過分"
        tpm = tpm.CellCopy(pageDataList, en.印刷セル_コピー方向.下)
        tpm.Text1 = "Ｄ. 合計（総利用単位数）"


        ' Each column heading is copied to the right of the previous one, in the order 予定, 制限 and
        ' 実績.
        tpm = tpm1A.CellCopy(pageDataList, en.印刷セル_コピー方向.右)
        tpm1A = tpm

        With tpm
            .Text1 = " 予定単位数"
            .width = tanniY
        End With

        tpm = tpm5.CellCopy(pageDataList, en.印刷セル_コピー方向.右)
        With tpm
            .width = tpm1A.width
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            ' The plan column's A value comes from the handler's 予定 sums.
            If is全ての行印刷 Then
                .Text1 = Format(m印刷用_予定_区分支給限度内, "#,##0") & " "
            Else
                .Text1 = "***** "
            End If
        End With
        tpm5 = tpm

        tpm = tpm6.CellCopy(pageDataList, en.印刷セル_コピー方向.右)
        With tpm
            .width = tpm1A.width
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            If is全ての行印刷 Then
                .Text1 = Format(m印刷用_予定_区分支給限度外, "#,##0") & " "
            Else
                .Text1 = "***** "
            End If
        End With
        tpm6 = tpm

        tpm = tpm.CellCopy(pageDataList, en.印刷セル_コピー方向.下)

        ' A line cell with its height negated, placed on the C row position between C and D.
        Dim tpm2 As c印刷_Cell = tpm.CellCopy(pageDataList, en.印刷セル_コピー方向.同位置)

        With tpm2
            .AttrLine = True
            .height = -.height
        End With

        tpm = tpm.CellCopy(pageDataList, en.印刷セル_コピー方向.下)

        If is全ての行印刷 Then
            tpm.Text1 = Format(m印刷用_予定_区分支給限度内 + m印刷用_予定_区分支給限度外 + m印刷用_予定_超過分, "#,##0") & " "
            ' The plan total A + B + C is also stored on the billing data for the report sheet,
            ' but only on the final page.
            i請求データ.実績報告送信票印刷用_計画単位数 = m印刷用_予定_区分支給限度内 + m印刷用_予定_区分支給限度外 + m印刷用_予定_超過分
        Else
            tpm.Text1 = "***** "
        End If

        ' The limit column uses the 制限 values, which the handler fills only while the mode is 実績.
        tpm = tpm1A.CellCopy(pageDataList, en.印刷セル_コピー方向.右)
        tpm.Text1 = " 制限単位数"
        tpm1A = tpm

        tpm = tpm5.CellCopy(pageDataList, en.印刷セル_コピー方向.右)
        With tpm
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            If is全ての行印刷 Then
                .Text1 = Format(m印刷用_制限_区分支給限度内, "#,##0") & " "
            Else
                .Text1 = Format(m印刷用_予定_区分支給限度内, "*****") & " "
            End If
        End With
        tpm5 = tpm

        tpm = tpm6.CellCopy(pageDataList, en.印刷セル_コピー方向.右)
        If is全ての行印刷 Then
            tpm.Text1 = Format(m印刷用_制限_区分支給限度外, "#,##0") & " "
        Else
            tpm.Text1 = "***** "
        End If
        tpm6 = tpm

        tpm = tpm.CellCopy(pageDataList, en.印刷セル_コピー方向.下)
        If is全ての行印刷 Then
            tpm.Text1 = Format(m印刷用_制限_超過分, "#,##0") & " "
        Else
            tpm.Text1 = "***** "
        End If

        tpm = tpm.CellCopy(pageDataList, en.印刷セル_コピー方向.下)
        If is全ての行印刷 Then
            tpm.Text1 = Format(m印刷用_制限_区分支給限度内 + m印刷用_制限_区分支給限度外 + m印刷用_制限_超過分, "#,##0") & " "
        Else
            tpm.Text1 = "***** "
        End If

        tpm = tpm1A.CellCopy(pageDataList, en.印刷セル_コピー方向.右)
        tpm.Text1 = " 実績単位数"
        ' A small note above the actual heading explains the angle brackets used in the units
        ' column.
        tpm2 = tpm.CellCopy(pageDataList, en.印刷セル_コピー方向.同位置)

        With tpm2
            .FontSet(8 - 2, "ＭＳ ゴシック", False)
            .top -= 40
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .Text1 = "* < >は支給限度対象外単位数"
        End With

        tpm = tpm5.CellCopy(pageDataList, en.印刷セル_コピー方向.右)
        With tpm
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            If is全ての行印刷 Then
                .Text1 = Format(m印刷用_実績_区分支給限度内, "#,##0") & " "
            Else
                .Text1 = "***** "
            End If
        End With
        tpm = tpm6.CellCopy(pageDataList, en.印刷セル_コピー方向.右)
        If is全ての行印刷 Then
            tpm.Text1 = Format(m印刷用_実績_区分支給限度外, "#,##0") & " "
        Else
            tpm.Text1 = "***** "
        End If

        tpm = tpm.CellCopy(pageDataList, en.印刷セル_コピー方向.下)

        tpm2 = tpm.CellCopy(pageDataList, en.印刷セル_コピー方向.同位置)

        With tpm2
            .AttrLine = True
            .height = -.height
        End With
        tpm = tpm.CellCopy(pageDataList, en.印刷セル_コピー方向.下)
        If is全ての行印刷 Then
            tpm.Text1 = Format(m印刷用_実績_区分支給限度内 + m印刷用_実績_区分支給限度外 + m印刷用_実績_超過分, "#,##0") & " "
            ' The actual total A + B + C is stored on the billing data as well, only when all rows
            ' were printed.
            i請求データ.実績報告送信票印刷用_実績単位数 = m印刷用_実績_区分支給限度内 + m印刷用_実績_区分支給限度外 + m印刷用_実績_超過分
        Else
            tpm.Text1 = "***** "
        End If

        ' The A, B and C diagram with its brackets and labels is drawn only on the final page, at
        ' a fixed top position.
        If is全ての行印刷 Then
            Dim tp1 As c印刷_Cell
            Dim iTabletop As Integer = 1600
            Dim iTableTitleHeight As Integer = 20 * 4

            Dim tp2 As c印刷_Cell
            Dim tp3 As c印刷_Cell

            Dim iTableBorderWidth As Integer = 20 * 1

            tp1 = New c印刷_Cell(pageDataList)
            With tp1
                .top = iTabletop
                ' The first box starts at 20 * 12.5 = 250 and is twice that wide (500); the B and
                ' C boxes follow it to the right.
                .left = 20 * 12.5
                .width = .left * 2
                .height = iTableTitleHeight
                .FontSet(9, "ＭＳ ゴシック", False)
                .BackColor = o行背景色
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Text1 = "限度額管理対象単位数（Ａ）"

                .FrameBold = 4
            End With

            Dim tp2タイトル As c印刷_Cell = tp1.CellCopy(pageDataList, en.印刷セル_コピー方向.右)
            With tp2タイトル
                .width = 250
                .BackColor = Color.White

                .Text1 = "限度対象外"
                .Text2 = "単位数（Ｂ）"
            End With


            tp3 = tp2タイトル.CellCopy(pageDataList, en.印刷セル_コピー方向.右)
            With tp3
                .width = 320
                .Text1 = "超過分単位数（Ｃ）"
            End With

            ' Offset of the bracket lines from the boxes.
            Dim topL As Integer = iTableBorderWidth

            ' The upper bracket spans boxes A and B; its label "(A+B)" is centered on it.
            Dim tph As New c印刷_Cell(pageDataList)
            With tph
                .AttrLine = True

                .left = tp1.left
                .top = tp1.top - topL
                .width = tp1.width + tp2タイトル.width
            End With

            ' Vertical ticks at the ends of the brackets are copies of this line cell, each moved
            ' to a new left position.
            tp2 = New c印刷_Cell(pageDataList)
            With tp2
                .AttrLine = True

                .left = tph.left
                .top = tph.top - topL
                .height = topL * 2

            End With


            tp2 = tp2.CellCopy(pageDataList, en.印刷セル_コピー方向.同位置)

            tp2.left = tp3.left

            ' The label is a third of the bracket width plus 50, centered on the bracket. Its
            ' near-white fill makes it cover the line behind it.
            Dim tpj As New c印刷_Cell(pageDataList)
            With tpj
                .width = CInt(tph.width / 3) + 50
                .left = tph.left + CInt(tph.width / 2) - CInt(.width / 2)
                .height = 36
                .top = tph.top - CInt(.height / 2)
                .BackColor = Color.FromArgb(254, 254, 254)

                .NoFrame = True
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Text1 = "給付単位数（Ａ＋Ｂ）"
            End With


            ' The lower bracket spans all three boxes and carries the centered "(D)" label.
            Dim tpk As New c印刷_Cell(pageDataList)
            With tpk
                .AttrLine = True
                .left = tp1.left
                .width = tp1.width + tp2タイトル.width + tp3.width
                .top = tp1.top + tp1.height + topL
            End With

            '中央に配置
            Dim tpl As New c印刷_Cell(pageDataList)
            With tpl
                .top = tpk.top - CInt(tpj.height / 2) + 4
                .height = tpj.height
                .width = 300
                .left = tpk.left + CInt(tpk.width / 2) - CInt(.width / 2)
                .BackColor = Color.FromArgb(254, 254, 254)
                .NoFrame = True
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Text1 = "総利用単位数（Ｄ）"
            End With

            tp2 = tp2.CellCopy(pageDataList, en.印刷セル_コピー方向.同位置)

            With tp2
                .left = tp1.left
                .top = tp1.top + tp1.height
            End With
            tp2 = tp2.CellCopy(pageDataList, en.印刷セル_コピー方向.同位置)

            tp2.left = tp3.left + tp3.width

        End If

        ' An optional line for writing in the result, at a fixed position near the bottom; it does
        ' not depend on is全ての行印刷.
        If PropIni.Is印刷_実績報告記入欄あり Then
            tpm = tpm.CellCopy(tpm, pageDataList, en.印刷セル_コピー方向.同位置, 1)
            With tpm
                .top = 1720
                .left = 0
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .WithUnderLine = 4 + 2
                .FontSet(9, "ＭＳ ゴシック", False)
                .FontColor = Color.Black
                .Text1 = "実施結果：□計画通り　□変更あり　　実績単位数：　　　　　単位 "
            End With
        End If

    End Sub



    ''' <summary>
    ''' Rebuilds the working billing object for printing. It zeroes the totals, adds the plan
    ''' schedules and then the actual schedules, builds each side's sheet and 別表 lists, copies the
    ''' addition unit values into the sheet rows, drops rows of other providers and merges the two
    ''' sides.
    ''' </summary>
    Private Sub make利用票データ(is保険外サービスを印刷しない As Boolean, i請求データ As c請求_利用者情報)

        '初期化
        m単位数_利用分 = 0

        ' All total fields start from zero so that values from a previous user cannot carry over.
        m単位数_種類支給限度基準を超える単位数 = 0
        m単位数_種類支給限度内 = 0
        m単位数_区分支給限度基準を超える単位数 = 0
        m単位数_区分支給限度内 = 0
        m単位数_区分支給限度対象外単位数 = 0
        m金額_費用総額 = 0
        m金額_保険負担分 = 0
        m金額_公費負担分 = 0
        m金額_利用者負担分 = 0
        m金額_利用者負担_全額自費分 = 0

        m単位数_その他事業所分_利用分 = 0

        m単位数_その他事業所分_種類支給限度基準を超える単位数 = 0
        m単位数_その他事業所分_種類支給限度内 = 0
        m単位数_その他事業所分_区分支給限度基準を超える単位数 = 0
        m単位数_その他事業所分_区分支給限度内 = 0
        m単位数_その他事業所分_区分支給限度対象外単位数 = 0
        m金額_その他事業所分_費用総額 = 0
        m金額_その他事業所分_保険負担分 = 0
        m金額_その他事業所分_公費負担分 = 0
        m金額_その他事業所分_利用者負担分 = 0
        m金額_その他事業所分_利用者負担_全額自費分 = 0

        Dim 予定別表 As List(Of c請求_基本) = Nothing
        Dim 実績別表 As List(Of c請求_基本) = Nothing

        ' Later steps work on the value returned by Clone and never on i請求データ directly; this
        ' result is what the other methods read through m請求計算情報.
        m請求計算情報 = c請求_利用者情報.Clone(i請求データ)

        With m請求計算情報

            ' Any schedules already built are cleared before both sides are added again.
            .Clearスケジュール情報()

            ' Plan schedules: kind 99 is left out when the caller asks for it, and codes the
            ' medical check identifies are left out when the ini debug option is on.
            For Each o月間デー As c月間DB_データ In m請求計算情報.DB月間プラン_リスト

                If is保険外サービスを印刷しない AndAlso 99 = fc.ToInt(o月間デー.対象_サービス種類, False) Then Continue For

                If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 AndAlso mAdo_Welnolio.Is医療訪問看護_サービスコード(o月間デー.対象_サービスコード) Then Continue For

                .Makeサービス種類別スケジュール_リスト追加(m請求計算情報.DB月単位情報_プラン, o月間デー, en.プランまたは実績.プラン)
            Next

            Dim isMakeXX As Boolean = False

            isMakeXX = False
            Dim i印刷行 As Integer = -1

            ' The mode must be set before the plan lists are built, so the handler treats the
            ' totals as plan figures.
            m予定または実績モード = en.プランまたは実績.プラン
            .Make提供票リスト(en.ソート_請求_基本.画面表示用_時間順_短期系_用具_特地加算 _
             , en.プランまたは実績.プラン, fc.Is小規模多機能版_認証済み)


            ' The list is cleared before Make別表リスト so that only the handler's new list is seen;
            ' 予定別表 receives the detailed plan 別表 rows.
            m別表_明細行と合計行リスト = Nothing

            予定別表 = .Make別表リスト(en.プランまたは実績.プラン, isMakeXX, False)

            ' Copies the 別表 unit values of addition rows into the matching plan sheet rows, and
            ' marks those rows as monthly.
            s_set特地加算または中山間XX加算の単位数(.予定_提供票リスト, 予定別表)
            s_set介護職員処遇改善加算単位数(.予定_提供票リスト, 予定別表)

            For Each o請求_基本 As c請求_基本 In 予定別表
                If o請求_基本.Is特地加算行や中山間地域行 Then
                    '実績がある場合、そちらに加算している
                ElseIf o請求_基本.Is介護職員処遇改善加算行 Then
                    With o請求_基本
                        '実績提供票に合算、別表は処理終了後に再度作成
                    End With

                    Continue For
                End If


            Next


            '実績料金
            For Each b As c月間DB_データ In .DB月間実績_リスト

                ' Actual schedules use the same kind 99 and medical tests as the plan side.
                If is保険外サービスを印刷しない AndAlso 99 = fc.ToInt(b.対象_サービス種類, False) Then Continue For

                If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 AndAlso mAdo_Welnolio.Is医療訪問看護_サービスコード(b.対象_サービスコード) Then Continue For


                .Makeサービス種類別スケジュール_リスト追加(m請求計算情報.DB月単位情報_実績, b, en.プランまたは実績.実績)

            Next

            isMakeXX = False

            ' Switched to 実績 before the actual lists are built, which also lets the handler fill
            ' the 制限 figures.
            m予定または実績モード = en.プランまたは実績.実績

            ' The actual unit lists are set up from the actual monthly data, monthly info and unit
            ' records before the actual sheet list is made.
            .Makeサービス種類別単位数リスト初期化(
                    m請求計算情報.DB月間実績_リスト,
                    m請求計算情報.DB月単位情報_実績,
                    m請求計算情報.DB単位数管理実績_リスト
            )
            .Make提供票リスト(en.ソート_請求_基本.画面表示用_時間順_短期系_用具_特地加算 _
         , en.プランまたは実績.実績, fc.Is小規模多機能版_認証済み)


            実績別表 = .Make別表リスト(en.プランまたは実績.実績, isMakeXX, False)


            ' Removes plan rows from other providers. The loop runs backwards so that RemoveAt
            ' does not shift rows not yet visited.
            For i印刷行 = .予定_提供票リスト.Count - 1 To 0 Step -1

                If mCashManager.Get自社情報().Is自社_サービス提供事業所(fc.ToInt(.予定_提供票リスト(i印刷行).サービス種類, False), .予定_提供票リスト(i印刷行).FK_事業所) = False Then
                    .予定_提供票リスト.RemoveAt(i印刷行)
                End If

            Next

            ' The actual addition rows are updated in the same way as the plan ones, before the
            ' other-provider actual rows are removed.
            s_set特地加算または中山間XX加算の単位数(.実績_提供票リスト, 実績別表)
            s_set介護職員処遇改善加算単位数(.実績_提供票リスト, 実績別表)

            For i印刷行 = .実績_提供票リスト.Count - 1 To 0 Step -1

                If mCashManager.Get自社情報().Is自社_サービス提供事業所(fc.ToInt(.実績_提供票リスト(i印刷行).サービス種類, False), .実績_提供票リスト(i印刷行).FK_事業所) = False Then
                    .実績_提供票リスト.RemoveAt(i印刷行)
                End If


            Next


            ' The merge runs last, on the filtered plan and actual lists; its result is what
            ' Print利用提供票 paginates.
            .提供票データリスト_マージ()

        End With

    End Sub

    '給付管理票別表のCSV出力も、これを使用している
    Private Sub s_set介護職員処遇改善加算単位数(ByVal io提供票リスト As List(Of c請求_基本), ByVal i別表リスト As List(Of c請求_基本))
        ' Only care-worker improvement addition rows on the sheet are changed; every other row is
        ' skipped.
        For Each c提供票 As c請求_基本 In io提供票リスト
            With c提供票
                If .Is介護職員処遇改善加算行 = False Then Continue For

                For Each o別表リスト明細部 As c請求_基本 In i別表リスト
                    With o別表リスト明細部
                        If .Is介護職員処遇改善加算行 = False Then Continue For
                        With c提供票
                            ' The first 別表 addition row with the same kind, office and 30-day flag
                            ' wins. A sheet row with no match keeps its values and its unit
                            ' setting.
                            If .intサービス種類 = o別表リスト明細部.intサービス種類 AndAlso .FK_事業所 = o別表リスト明細部.FK_事業所 AndAlso .Is30日超スケジュール = o別表リスト明細部.Is30日超スケジュール Then

                                Dim i保険或いは公費分 As en.保険分と公費分

                                '別表の単位数を提供票に設定する
                                For i保険或いは公費分 = en.保険分と公費分.保険分 To CType(8, en.保険分と公費分)
                                    ' Each index from 保険分 through 8 gets the 別表 amount plus the
                                    ' over-limit units. For example, an amount of 300 with 20 over
                                    ' gives 320 at each index.
                                    .公費含むサービス単位数_金額(i保険或いは公費分) = o別表リスト明細部.公費含むサービス単位数_金額(i保険或いは公費分) + o別表リスト明細部.区分支給限度基準を超える単位数
                                Next

                                ' Marking the row as monthly hides its per-day counts in the
                                ' detail grid.
                                .算定単位 = en.スケジュール_算定単位.一月につき

                                Exit For
                            End If
                        End With
                    End With
                Next
            End With
        Next

    End Sub

    'こちらは、スケジュールにまだ保持している（基準内とか）
    Private Sub s_set特地加算または中山間XX加算の単位数(ByVal io提供票リスト As List(Of c請求_基本), ByVal i別表リスト As List(Of c請求_基本))

        ' Same as the previous helper, but for area addition rows, and matched on kind, service
        ' code and office instead of the 30-day flag.
        For Each o提供票 As c請求_基本 In io提供票リスト
            With o提供票
                If .Is特地加算行や中山間地域行 = False Then Continue For

                For Each o別表リスト明細部 As c請求_基本 In i別表リスト
                    With o別表リスト明細部
                        If .Is特地加算行や中山間地域行 = False Then Continue For
                        With o提供票
                            If .intサービス種類 = o別表リスト明細部.intサービス種類 AndAlso .サービスコード = o別表リスト明細部.サービスコード AndAlso .FK_事業所 = o別表リスト明細部.FK_事業所 Then

                                Dim i保険或いは公費分 As en.保険分と公費分

                                '別表の単位数を提供票に設定する
                                For i保険或いは公費分 = en.保険分と公費分.保険分 To CType(8, en.保険分と公費分)
                                    ' The same sum of amount plus over-limit units is written at
                                    ' each index from 保険分 through 8.
                                    .公費含むサービス単位数_金額(i保険或いは公費分) = o別表リスト明細部.公費含むサービス単位数_金額(i保険或いは公費分) + o別表リスト明細部.区分支給限度基準を超える単位数
                                Next

                                .算定単位 = en.スケジュール_算定単位.一月につき

                                Exit For
                            End If
                        End With
                    End With
                Next
            End With
        Next

    End Sub


    ''' <summary>
    ''' Returns a comma-separated list of the service kinds of total rows whose flag in
    ''' kohiSyuruiList is true. Kinds 13 and 17 flagged give "13,17"; two total rows of the same
    ''' kind put that kind in twice, and no match gives an empty string.
    ''' </summary>
    Private Function editKohiSyuruiList(ByRef i別表_合計行リスト As List(Of c請求_基本), ByRef kohiSyuruiList() As Boolean) As String

        Dim Result As String = ""

        '印刷対象となっている各事業所を対象として検索
        For Each o別表 As c請求_基本 In i別表_合計行リスト

            With o別表

                ' Detail rows are ignored; the kind number is used directly as the array index, so
                ' the array must cover every kind value.
                If .Is合計行 = False Then Continue For

                If kohiSyuruiList(fc.ToInt(.サービス種類, False)) Then
                    If Result <> "" Then Result &= ","
                    Result &= fc.ToInt(.サービス種類, False)
                End If
            End With
        Next

        Return Result

    End Function


    ''' <summary>
    ''' Handles the totals event. It keeps the rows to print, sums them into the total fields and
    ''' splits them into the A (inside limit) and B (outside limit) values of the side named by
    ''' is予定または実績.
    ''' </summary>
    Private Sub m請求計算情報_Notify合計行作成完了(is予定または実績 As en.プランまたは実績, ByRef i別表_合計行リスト As List(Of c請求_基本), ByRef i公費リスト As List(Of c請求_公費情報), ByRef i単位数管理DB_リスト As List(Of c単位数管理DB_データ), is提供票別表 As Boolean) Handles m請求計算情報.Notify合計行作成完了

        '提供票別表の場合、合計行のみが返されてくる
        m別表_明細行と合計行リスト = New List(Of c請求_基本)
        ' In service-provision mode, rows of other companies' offices are dropped; otherwise every
        ' row is kept.
        For Each o明細行 As c請求_基本 In i別表_合計行リスト

            '他事業所を表示するかしないか
            If fc.Isサービス提供モード AndAlso mCashManager.Get自社情報().Is自社_サービス提供事業所(fc.ToInt(o明細行.サービス種類, False), o明細行.FK_事業所) = False Then
                Continue For
            End If

            m別表_明細行と合計行リスト.Add(o明細行)

        Next

        Dim i限度超過分 As Integer = 0

        ' A 100-element work array (indexes 0 to 99) passed to the summing call.
        Dim iTanni(99) As Integer

        Dim is費用 As List(Of c単位数管理DB_データ) = Nothing

        With m請求計算情報
            ' The total fields are filled by reference, and i限度超過分 receives the limit excess.
            .Sum単位数_金額(m別表_明細行と合計行リスト, iTanni, is費用, _
              m単位数_利用分, _
              m単位数_種類支給限度基準を超える単位数, _
              m単位数_種類支給限度内, _
              m単位数_区分支給限度基準を超える単位数, _
              m単位数_区分支給限度内, _
              m単位数_区分支給限度対象外単位数, _
              m金額_費用総額, _
              m金額_保険負担分, _
              m金額_公費負担分, _
              m金額_利用者負担分, _
              m金額_利用者負担_全額自費分 _
            , False _
            , i限度超過分
            )

        End With


        If m予定または実績モード = en.プランまたは実績.実績 Then

            '実績側なら利用
            m印刷用_制限_区分支給限度内 = m単位数_区分支給限度内
            ' For example, 500 out-of-limit units with 50 of limit excess give a 制限 B value of
            ' 450; C is the sum of the kind excess and the class excess.
            m印刷用_制限_区分支給限度外 = m単位数_区分支給限度対象外単位数 - i限度超過分
            m印刷用_制限_超過分 = m単位数_種類支給限度基準を超える単位数 + m単位数_区分支給限度基準を超える単位数

        End If


        ' Only the side named by the event argument is cleared and then refilled below.
        If is予定または実績 = en.プランまたは実績.実績 Then
            m印刷用_実績_区分支給限度内 = 0
            m印刷用_実績_区分支給限度外 = 0
            m印刷用_実績_超過分 = 0
        Else
            m印刷用_予定_区分支給限度内 = 0
            m印刷用_予定_区分支給限度外 = 0
            m印刷用_予定_超過分 = 0

        End If

        ' Out-of-limit units and excess units are gathered per kind and office.
        Dim l As New List(Of c限度対象外_集計)

        For Each o別表 As c請求_基本 In Me.m別表_明細行と合計行リスト
            With o別表
                ' Out-of-limit rows add to the collector: out-of-limit detail services,
                ' care-worker improvement rows, and totals of home medical management or area
                ' addition rows. Area addition detail rows are left out.
                If .Is限度基準対象外_データ Then
                    If (.Is明細行の限度基準対象外サービス OrElse (.Is居宅療養管理指導行 AndAlso .Is合計行)) OrElse .Is介護職員処遇改善加算行 Then
                        c限度対象外_集計.f_Add(l, .intサービス種類, .FK_事業所, .公費含む区分支給限度対象外_単位数(0), .区分支給限度基準を超える単位数)
                    ElseIf .Is特地加算行や中山間地域行 Then
                        If .Is合計行 Then
                            c限度対象外_集計.f_Add(l, .intサービス種類, .FK_事業所, .公費含む区分支給限度対象外_単位数(0), .区分支給限度基準を超える単位数)
                        Else
                            '明細行は、集計の必要なし
                        End If
                    End If
                Else

                    ' Other total rows add inside units plus over-limit units, minus x.
                    If .Is合計行 Then
                        Dim x As Integer = 0


                        ' x is used only on the actual-management list tab, and only when an
                        ' out-of-limit entry for the same kind and office was added by an earlier
                        ' row; the order of rows therefore matters.
                        If en.タブシート_番号.実績管理_一覧 = Run.MinorNo Then
                            Dim 超過分 = c限度対象外_集計.f_Find(l, .intサービス種類, .FK_事業所)
                            If 超過分 IsNot Nothing Then
                                x = 超過分.超過分単位数
                            End If
                        End If

                        If is予定または実績 = en.プランまたは実績.実績 Then
                            ' For example, 1,000 inside units with 200 over and x = 50 add 1,150
                            ' to A.
                            m印刷用_実績_区分支給限度内 += (.公費含む区分支給限度基準内単位数(0) + .区分支給限度基準を超える単位数 - x)
                        Else
                            m印刷用_予定_区分支給限度内 += (.公費含む区分支給限度基準内単位数(0) + .区分支給限度基準を超える単位数 - x)
                        End If
                    End If
                End If
            End With
        Next
        If is予定または実績 = en.プランまたは実績.実績 Then
            ' B for the actual side is the sum of all collected out-of-limit units plus all
            ' collected excess units.
            m印刷用_実績_区分支給限度外 = c限度対象外_集計.f_Sum限度対象外_単位数(l) + c限度対象外_集計.f_Sum限度対象外の超過分_単位数(l)

        Else
            m印刷用_予定_区分支給限度外 += c限度対象外_集計.f_Sum限度対象外_単位数(l) + c限度対象外_集計.f_Sum限度対象外の超過分_単位数(l)
        End If

    End Sub


    ''' <summary>
    ''' Collector keyed by service kind and office. The shared helpers add to an existing entry or
    ''' create one, look entries up, and sum them.
    ''' </summary>
    Private Class c限度対象外_集計
        Public intサービス種類 As Integer
        Public FK_事業所 As String

        Public 対象外単位数 As Integer
        Public 超過分単位数 As Integer
        ''' <summary>
        ''' Adds onto the first entry with the same kind and office, or appends a new one. For
        ''' example, (100, 10) then (50, 0) for one key leave a single entry of 150 and 10.
        ''' </summary>
        Public Shared Function f_Add(iリスト As List(Of c限度対象外_集計), intサービス種類 As Integer, FK_事業所 As String, 対象外単位数 As Integer, 超過分単位数 As Integer) As c限度対象外_集計

            Dim t As c限度対象外_集計 = Nothing
            For Each o As c限度対象外_集計 In iリスト
                With o
                    If .intサービス種類 = intサービス種類 Then
                        If .FK_事業所 = FK_事業所 Then
                            t = o
                            Exit For
                        End If
                    End If
                End With

            Next

            ' A new entry starts at zero, so the += below sets its first values.
            If t Is Nothing Then
                t = New c限度対象外_集計
                iリスト.Add(t)
            End If
            With t
                .intサービス種類 = intサービス種類
                .FK_事業所 = FK_事業所

                ' The entry is returned so callers can read the running totals.
                .対象外単位数 += 対象外単位数
                .超過分単位数 += 超過分単位数

            End With

            Return t
        End Function
        ''' <summary>
        ''' Returns the first entry with the same kind and office, or Nothing when none has been
        ''' added yet.
        ''' </summary>
        Public Shared Function f_Find(iリスト As List(Of c限度対象外_集計), intサービス種類 As Integer, FK_事業所 As String) As c限度対象外_集計
            For Each o As c限度対象外_集計 In iリスト
                With o
                    If .intサービス種類 = intサービス種類 Then
                        If .FK_事業所 = FK_事業所 Then
                            Return o
                        End If
                    End If
                End With

            Next
            Return Nothing
        End Function
        ''' <summary>
        ''' Sum of out-of-limit units over all entries; an empty list gives 0.
        ''' </summary>
        Public Shared Function f_Sum限度対象外_単位数(iリスト As List(Of c限度対象外_集計)) As Integer
            Dim x As Integer = 0
            For Each o As c限度対象外_集計 In iリスト
                x += o.対象外単位数
            Next

            Return x
        End Function
        ''' <summary>
        ''' Sum of excess units over all entries; an empty list gives 0.
        ''' </summary>
        Public Shared Function f_Sum限度対象外の超過分_単位数(iリスト As List(Of c限度対象外_集計)) As Integer
            Dim x As Integer = 0
            For Each o As c限度対象外_集計 In iリスト
                x += o.超過分単位数
            Next

            Return x
        End Function

    End Class

End Class
