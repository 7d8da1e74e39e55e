' Builds and reshapes the rows of a provision form that pairs planned (予定) and actual (実績) billing
' rows. 提供票データリスト_マージ filters both sides, pairs each planned row with at most one matching actual
' row, and threads the unmatched actual rows into 表示印刷用_提供票リスト. That list is appended to and is
' not cleared first. f_do市町村加算行スリム化や通所利用減算行や初期加算行の移動 takes such a merged list and, for printing,
' drops or adjusts municipal add-on rows and moves 7X reduction and initial add-on rows next to
' their service group. Make提供票リストDammy builds a single-side list from either side's monthly
' schedule.
Option Strict Off
Imports System.Data.SqlClient

Partial Public Class c請求_利用者情報

    ''' <summary>
    ''' Make提供票 fills the list passed in from the chosen side's monthly schedule and the
    ''' public-expense list. New_Remake特地加算行_国保連用 then returns the list that is kept, so the result
    ''' is whatever that second call gives back.
    ''' </summary>
    Public Function Make提供票リストDammy(ByVal ソート順指定 As en.ソート_請求_基本, _
                                          ByVal is予定or実績 As en.プランまたは実績, _
                                          Optional ByVal isサービス種別 As Boolean = False) As List(Of c請求_基本)

        Dim Ret提供票リスト As New List(Of c請求_基本)
        If is予定or実績 = en.プランまたは実績.プラン Then
            c請求_基本.Make提供票(ソート順指定, Me.予定_月間スケジュールリスト, Ret提供票リスト, Me.公費リスト, isサービス種別)
            Ret提供票リスト = New_Remake特地加算行_国保連用(Me.予定_月間スケジュールリスト, Ret提供票リスト)
        Else
            c請求_基本.Make提供票(ソート順指定, Me.実績_月間スケジュールリスト, Ret提供票リスト, Me.公費リスト, isサービス種別)
            Ret提供票リスト = New_Remake特地加算行_国保連用(Me.実績_月間スケジュールリスト, Ret提供票リスト)
        End If

        Return Ret提供票リスト
    End Function

#Region "市町村加算行スリム化と移動"
    Public Function f_do市町村加算行スリム化や通所利用減算行や初期加算行の移動( _
            ByVal is実績を優先 As Boolean _
            , ByVal i印刷用_提供票データ_リスト As List(Of 提供票_予定と実績_マージ後の１行) _
            ) As List(Of 提供票_予定と実績_マージ後の１行)
        ' Copying into a new list means the removals and inserts below change only L1, not the
        ' caller's list. The c請求_基本 objects are shared, though, so the 算定単位 changes below reach
        ' the caller's rows too.
        Dim L1 As New List(Of 提供票_予定と実績_マージ後の１行)(i印刷用_提供票データ_リスト.ToArray)
        Dim f As New cFor(Of 提供票_予定と実績_マージ後の１行)(L1, cFor(Of 提供票_予定と実績_マージ後の１行).en処理順.最後から)

        If is実績を優先 Then
        Else
            '予定が無い行を削除する
            For Each x In f
                ' In plan-priority mode, a row is dropped when it has no plan or its plan is a
                ' blank placeholder with no office and no service code, as the merge creates for
                ' actual-only rows. Only planned rows are left.
                If x.予定_提供票 Is Nothing OrElse _
                    ("" = x.予定_提供票.FK_事業所 AndAlso "" = x.予定_提供票.サービスコード) Then
                    L1.Remove(x)
                End If
            Next
        End If

        '-------------------------------------------------------------------
        '印刷限定,市町村独自加算行は'実績不要(予定がある場合は、一月一回行とする)
        'が予定が無い場合は、実績を削除する
        f = New cFor(Of 提供票_予定と実績_マージ後の１行)(L1, cFor(Of 提供票_予定と実績_マージ後の１行).en処理順.最後から)
        For Each x In f
            ' d2 is the side selected by is実績を優先, and the municipal add-on rule below keys on that
            ' side's count 公費含む回数(0).
            Dim d2 As c請求_基本 = x.Item(is実績を優先)
            With d2
                ' For service type 76 municipal add-on rows, a zero count is removed in plan mode.
                ' In actual mode it is removed only when the plan also exists with a zero count;
                ' otherwise it stays as a once-a-month row. E.g. actual 0 and plan 2 keeps the row
                ' with 一月につき. Any nonzero count also becomes once a month.
                If 76 = .intサービス種類 AndAlso .Is市町村独自加算行 Then
                    If 0 = .公費含む回数(0) Then
                        If is実績を優先 Then
                            If x.予定_提供票 IsNot Nothing AndAlso _
                            0 = x.予定_提供票.公費含む回数(0) Then
                                ' Rows are removed by the index f currently reports rather than by
                                ' value, and f is rebuilt over L1 before each later pass.
                                L1.RemoveAt(f._pInt処理中Index)
                            Else
                                d2.算定単位 = en.スケジュール_算定単位.一月につき
                            End If
                        Else
                            L1.RemoveAt(f._pInt処理中Index)
                        End If
                    Else
                        d2.算定単位 = en.スケジュール_算定単位.一月につき
                    End If
                End If
            End With
        Next
        '-------------------------------------------------------------------
        '減算行、加算行を上に上げる
        Dim L2 As New List(Of 提供票_予定と実績_マージ後の１行)()
        For Each x In L1
            Dim d2 As c請求_基本 = x.Item(is実績を優先)
            ' Rows whose chosen side is a 7X reduction-independent row or a 7X initial add-on row
            ' are collected here, to be taken out of L1 and reinserted next to their service
            ' group.
            If d2.Is地域密着型_7X_減算独立行 OrElse d2.Is地域密着型_7X_初期加算行 Then
                L2.Add(x)
            End If
        Next

        f = New cFor(Of 提供票_予定と実績_マージ後の１行)(L1, cFor(Of 提供票_予定と実績_マージ後の１行).en処理順.最後から)
        For Each x In f
            For Each y In L2
                ' Matching uses Equals on the merged row, so each collected row is removed from L1
                ' at f's current index. Exit For stops after the first hit.
                If x.Equals(y) = True Then
                    L1.RemoveAt(f._pInt処理中Index)
                    Exit For
                End If
            Next
        Next

        For Each x In L2
            Dim d2 As c請求_基本 = x.Item(is実績を優先)
            Dim shokiID As String = ""
            Dim int移動位置 As Integer = -1

            f = New cFor(Of 提供票_予定と実績_マージ後の１行)(L1, cFor(Of 提供票_予定と実績_マージ後の１行).en処理順.最後から)
            ' Searches L1 for a row of the same service type and office that is not a 特地 or 中山間
            ' row. A 処遇改善 row only records its index and the search goes on. The first other match
            ' gets x inserted just below it and ends the search.
            For Each y In f
                Dim d3 As c請求_基本 = y.Item(is実績を優先)
                If d2.intサービス種類 = d3.intサービス種類 AndAlso _
                    d2.FK_事業所 = d3.FK_事業所 AndAlso _
                    d3.Is特地加算行や中山間地域行 = False Then
                    If d3.Is介護職員処遇改善加算行 Then
                        int移動位置 = f._pInt処理中Index

                    Else
                        L1.Insert(f._pInt処理中Index + 1, x)  '1つ下のレコードに移動
                        shokiID = d3.FK_事業所
                        Exit For
                    End If
                End If
            Next

            ' An empty shokiID means no plain row of that group was found. Because x itself is in
            ' L2, this loop matches on x at the latest, so x is placed once. It goes above the
            ' last 処遇改善 row of that service and office that f reached, or at the end of L1 when
            ' none was seen.
            If "" = shokiID Then    '一致なし
                '対応する事業所、サービス全体が無い場合、第一のレコードの上に移動
                '処遇改善加算行の上に移動
                For Each y In L2
                    If d2.FK_事業所 = y.Item(is実績を優先).FK_事業所 Then
                        If -1 < int移動位置 Then
                            L1.Insert(int移動位置, x)
                        Else
                            L1.Add(x)
                        End If
                        Exit For
                    End If
                Next

            End If
        Next

        Return L1
    End Function
#End Region

    Public Sub 提供票データリスト_マージ()
        ' Both sides are needed for pairing; with either list missing, nothing is merged and
        ' 表示印刷用_提供票リスト stays unchanged.
        If Me.予定_提供票リスト Is Nothing OrElse _
         Me.実績_提供票リスト Is Nothing Then Exit Sub

        '皮単位のタップ処理無し、全てのタップ処理は代行入力に処理を一本化した。
        Dim 重複データ_List As New List(Of 提供票_予定と実績_マージ後の１行)
        For Each stLast In 予定_提供票リスト
            If stLast.Is特地加算行や中山間地域行 OrElse stLast.Is介護職員処遇改善加算行 Then
            Else
                If Not stLast.Isオプション行 Then
                    If 15 = stLast.intサービス種類 Then

                        '*******************************************************
                        '介護予防福祉用具貸与で、請求対象のオプションは行は追加しない。
                        Dim lstオプションコード As List(Of String) = Ver4対応_サービスコード.mサービス種類オプションコードList(stLast.intサービス種類)
                        If lstオプションコード IsNot Nothing Then
                            For Each strオプションコード As String In lstオプションコード
                                Dim blnFind As Boolean = False
                                Dim strFind_call As String = ""
                                '*******************************************************


                            Next
                        End If
                    End If
                End If
            End If
        Next

        Dim HoviSearc予定_List As New List(Of c請求_基本)
        Dim OtherSearc予定_List As New List(Of c請求_基本)

        Dim HoviSearc実績_List As New List(Of c請求_基本)
        Dim OtherSearc実績_List As New List(Of c請求_基本)

        Dim stTemp As c請求_基本
        '--------------------------------
        '自社分ともそれ以外の分も合わせた計画
        '--------------------------------
        For Each stTemp In Me.予定_提供票リスト
            ' In service-provision mode or on the billing tab, plan rows are skipped when their
            ' office differs from the company's own office for that service type, as held by
            ' mCashManager after authentication.
            If fc.Isサービス提供モード OrElse Run.MajorNo = en.タブボタン_番号.請求 Then
                If mCashManager.認証適用後のサービス種類別自社FK_事業所List(stTemp.サービス種類.ToInt) <> stTemp.FK_事業所 Then
                    'サービス提供者優先版
                    Continue For
                End If
            End If
            ' 特地 or 中山間 rows and 処遇改善 rows are held back and appended after all other rows,
            ' keeping their relative order, so pairing and display see them last.
            If stTemp.Is特地加算行や中山間地域行 OrElse stTemp.Is介護職員処遇改善加算行 Then
                OtherSearc予定_List.Add(stTemp)
            Else
                HoviSearc予定_List.Add(stTemp)
            End If
        Next
        For Each stTemp In OtherSearc予定_List
            HoviSearc予定_List.Add(stTemp)
        Next
        OtherSearc予定_List.Clear()


        For Each stTemp In Me.実績_提供票リスト
            If fc.Isサービス提供モード OrElse Run.MajorNo = en.タブボタン_番号.請求 Then
                '認証済画面は、実績値は、常に自社の事業所による実績である
                If mCashManager.認証適用後のサービス種類別自社FK_事業所List(stTemp.サービス種類.ToInt) <> stTemp.FK_事業所 Then
                    'サービス提供者優先版
                    Continue For
                End If
            End If
            If stTemp.Is特地加算行や中山間地域行 OrElse stTemp.Is介護職員処遇改善加算行 Then
                OtherSearc実績_List.Add(stTemp)
            Else
                HoviSearc実績_List.Add(stTemp)
            End If
        Next
        For Each stTemp In OtherSearc実績_List
            HoviSearc実績_List.Add(stTemp)
        Next

        ' Each kept plan row gets its own merged row. Its actual side starts as a blank
        ' placeholder of the same service type, with the option flag and the small multi-function
        ' view flags copied. Later checks for a blank side therefore see an empty code and office.
        For Each stLast In HoviSearc予定_List
            Me.表示印刷用_提供票リスト.Add(New 提供票_予定と実績_マージ後の１行)
            With Me.表示印刷用_提供票リスト(Me.表示印刷用_提供票リスト.Count - 1)
                .予定_提供票 = stLast
                If .予定_提供票.Is福祉用具 Then
                    ' Welfare-equipment rows get a new GUID key; a matched actual copies it below,
                    ' linking the two sides.
                    .予定_提供票.福祉用具用_提供票_予定と実績関連付けのためのキー = System.Guid.NewGuid.ToString
                End If
                .実績_提供票 = New c請求_基本("", "", "", "", "", "", "", "", "", "", _
                    "", "", 0R, "", False, False, False, "", False, "", False, False, "", .予定_提供票.サービス種類)
                .実績_提供票.Isオプション行 = .予定_提供票.Isオプション行
                If fc.Is小規模多機能版_認証済み Then
                    .実績_提供票.Is小規模多機能_提供票ビュー用_サービス種別_通い = .予定_提供票.Is小規模多機能_提供票ビュー用_サービス種別_通い
                    .実績_提供票.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 = .予定_提供票.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護
                    .実績_提供票.Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 = .予定_提供票.Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護
                End If

                For Each st実績Temp In HoviSearc実績_List
                    ' Takes the first remaining actual row that isMatching reports as 結果_一致. For
                    ' option rows where both sides have parents, the parents must also match.
                    ' Otherwise the result is downgraded to 結果_予定の方が小さい and the search continues.
                    Dim result As en.マッチング_結果 = Me.isMatching(stLast, st実績Temp, False, fc.Is小規模多機能版_認証済み)
                    If en.マッチング_結果.結果_一致 = result Then
                        If .予定_提供票.Isオプション行 AndAlso _
                                    st実績Temp.Isオプション行 AndAlso .予定_提供票.親データ IsNot Nothing AndAlso _
                                    st実績Temp.親データ IsNot Nothing Then
                            If en.マッチング_結果.結果_一致 = Me.isMatching(.予定_提供票.親データ, st実績Temp.親データ, False, fc.Is小規模多機能版_認証済み) Then

                            Else
                                result = en.マッチング_結果.結果_予定の方が小さい
                            End If
                        End If

                        If result = en.マッチング_結果.結果_一致 Then
                            .実績_提供票 = st実績Temp
                            If .実績_提供票.Is福祉用具 Then
                                .実績_提供票.福祉用具用_提供票_予定と実績関連付けのためのキー = .予定_提供票.福祉用具用_提供票_予定と実績関連付けのためのキー
                            End If
                            ' Removing the paired actual lets each actual row pair with at most
                            ' one plan row. What remains in HoviSearc実績_List are the unmatched
                            ' actuals, which the next loop places.
                            HoviSearc実績_List.Remove(st実績Temp)
                            Exit For
                        End If
                    End If
                Next
            End With
        Next


        ' Places each unmatched actual row. An option row first looks for the display row whose
        ' actual side matches its parent, and only searches after it. If none matches, the For
        ' counter ends at Count, iMax is Count + 1 and the row is appended. E.g. with 3 rows and
        ' no parent, int挿入位置 is 3, iMax is 4, and the loop 4 To 2 does not run.
        For iCount As Integer = 0 To HoviSearc実績_List.Count - 1
            Dim st追加対象 As c請求_基本 = HoviSearc実績_List.Item(iCount)
            Dim iMax As Integer = 0
            If st追加対象.Isオプション行 Then
                Dim int挿入位置 As Integer
                For int挿入位置 = 0 To Me.表示印刷用_提供票リスト.Count - 1
                    If en.マッチング_結果.結果_一致 = Me.isMatching(Me.表示印刷用_提供票リスト.Item(int挿入位置).実績_提供票, st追加対象.親データ, True, False) Then
                        Exit For
                    End If
                Next

                iMax = int挿入位置 + 1
            End If
            Dim bln追加済 As Boolean = False
            For iCount1 As Integer = iMax To Me.表示印刷用_提供票リスト.Count - 1
                Dim st対象_Inner As c請求_基本 = Me.表示印刷用_提供票リスト.Item(iCount1).予定_提供票
                ' A row whose plan is a blank placeholder is compared by its actual side instead.
                If "" = st対象_Inner.サービスコード AndAlso "" = st対象_Inner.FK_事業所 Then
                    st対象_Inner = Me.表示印刷用_提供票リスト.Item(iCount1).実績_提供票
                End If
                Dim result As en.マッチング_結果 = Me.isMatching(st対象_Inner, st追加対象, fc.Is小規模多機能版_認証済み, False)
                ' The new row is inserted before the first existing row that isMatching reports as
                ' 結果_予定の方が大きい. It gets a blank plan placeholder built the same way as the actual
                ' placeholders above.
                If en.マッチング_結果.結果_予定の方が大きい = result Then
                    Me.表示印刷用_提供票リスト.Insert(iCount1, New 提供票_予定と実績_マージ後の１行)
                    With Me.表示印刷用_提供票リスト(iCount1)
                        .実績_提供票 = st追加対象
                        If .実績_提供票.Is福祉用具 Then
                            .実績_提供票.福祉用具用_提供票_予定と実績関連付けのためのキー = System.Guid.NewGuid.ToString
                        End If
                        .予定_提供票 = New c請求_基本("", "", "", "", "", "", "", "", "", "", "", "", 0, "", False, _
                                False, False, "", False, "", False, False, "", .実績_提供票.サービス種類)
                        .予定_提供票.Isオプション行 = .実績_提供票.Isオプション行
                        If fc.Is小規模多機能版_認証済み Then
                            .予定_提供票.Is小規模多機能_提供票ビュー用_サービス種別_通い = .実績_提供票.Is小規模多機能_提供票ビュー用_サービス種別_通い
                            .予定_提供票.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 = .実績_提供票.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護
                            .予定_提供票.Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 = .実績_提供票.Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護

                        End If
                    End With
                    bln追加済 = True
                    Exit For
                End If
            Next

            ' When no such row exists, the actual row is appended at the end instead.
            If bln追加済 = False Then
                Me.表示印刷用_提供票リスト.Add(New 提供票_予定と実績_マージ後の１行)
                With Me.表示印刷用_提供票リスト(Me.表示印刷用_提供票リスト.Count - 1)
                    .実績_提供票 = st追加対象
                    If .実績_提供票.Is福祉用具 Then
                        .実績_提供票.福祉用具用_提供票_予定と実績関連付けのためのキー = System.Guid.NewGuid.ToString
                    End If
                    .予定_提供票 = New c請求_基本("", "", "", "", "", "", "", "", "", "", "", "", 0, "", False, _
                            False, False, "", False, "", False, False, "", .実績_提供票.サービス種類)
                    .予定_提供票.Isオプション行 = .実績_提供票.Isオプション行
                    If fc.Is小規模多機能版_認証済み Then
                        .予定_提供票.Is小規模多機能_提供票ビュー用_サービス種別_通い = .実績_提供票.Is小規模多機能_提供票ビュー用_サービス種別_通い
                        .予定_提供票.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 = .実績_提供票.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護
                        .予定_提供票.Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 = .実績_提供票.Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護

                    End If
                End With
                ' When an appended row is followed by option rows, those are appended right after
                ' it. iCount is then set so the outer Next resumes at the first non-option row.
                ' E.g. for remaining [A, a1, a2, B] with a1 and a2 as options, A, a1 and a2 are
                ' appended, the inner loop stops at index 3, iCount becomes 2 and Next moves to B.
                If iCount < HoviSearc実績_List.Count - 1 Then
                    If HoviSearc実績_List.Item(iCount + 1).Isオプション行 Then   '追加対象が親の場合
                        Dim iCount1 As Integer
                        For iCount1 = iCount + 1 To HoviSearc実績_List.Count - 1
                            Dim st追加対象兄弟 As c請求_基本 = HoviSearc実績_List.Item(iCount1)
                            If Not st追加対象兄弟.Isオプション行 Then
                                Exit For
                            Else
                                Me.表示印刷用_提供票リスト.Add(New 提供票_予定と実績_マージ後の１行)
                                With Me.表示印刷用_提供票リスト(Me.表示印刷用_提供票リスト.Count - 1)
                                    .実績_提供票 = st追加対象兄弟
                                    If .実績_提供票.Is福祉用具 Then
                                        .実績_提供票.福祉用具用_提供票_予定と実績関連付けのためのキー = System.Guid.NewGuid.ToString
                                    End If
                                    .予定_提供票 = New c請求_基本("", "", "", "", "", "", "", "", "", "", "", "", 0, "", False, _
                                            False, False, "", False, "", False, False, "", .実績_提供票.サービス種類)
                                    .予定_提供票.Isオプション行 = .実績_提供票.Isオプション行
                                    If fc.Is小規模多機能版_認証済み Then
                                        .予定_提供票.Is小規模多機能_提供票ビュー用_サービス種別_通い = .実績_提供票.Is小規模多機能_提供票ビュー用_サービス種別_通い
                                        .予定_提供票.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 = .実績_提供票.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護
                                        .予定_提供票.Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 = .実績_提供票.Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護

                                    End If
                                End With
                            End If
                        Next
                        iCount = iCount1 - 1
                    End If
                End If
            End If
        Next
    End Sub
End Class
