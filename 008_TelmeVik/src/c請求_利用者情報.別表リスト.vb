' Builds the "別表" rows for one user's billing month and defines how a plan row is ordered against
' an actual row. Make別表リスト takes the plan or actual invoice rows and runs c請求_基本.Make別表 three
' times: first for detail rows, then for provisional totals that are folded back into add-on
' detail rows, then for the final totals. It then removes unwanted rows and adds self-pay amounts
' and service-day counts to each total. Each total is appended after its matching detail rows. The
' 計算用_本人負担額 working value on every entry of 公費リスト is seeded, saved and restored between those
' passes, so the pass order must be kept. isMatching returns 一致, 予定の方が大きい or 予定の方が小さい through a
' fixed priority of checks, and s_送迎減算による合計単位数の調整 zeroes any service-kind group whose total units
' net below zero.
Partial Public Class c請求_利用者情報

    ''' <summary>
    ''' Gives a three-way comparison of a plan row with an actual row. Each check is tried in a
    ''' fixed order and the first one that differs decides the result, so moving a block changes how
    ''' plan and actual rows pair up. 一致 is returned only through equality checks or a full tie in
    ''' the equipment branch.
    ''' </summary>
    Private Function isMatching(ByRef i予定_提供票 As c請求_基本,
                                ByRef i実績_提供票 As c請求_基本,
                                Optional is福祉用具_キー値で比較する As Boolean = True,
                                Optional ByVal isサービス種別 As Boolean = False) As en.マッチング_結果

        Dim ret結果 As en.マッチング_結果 = en.マッチング_結果.結果_一致

        Dim is特地加算行_予, is特地加算行_実,
            is中山間地域_事業所加算行_予, is中山間地域_事業所加算行_実,
            is中山間地域_利用者加算行_予, is中山間地域_利用者加算行_実,
            is介護職員処遇改善加算行_予, is介護職員処遇改善加算行_実,
            is期間あり_予, is期間あり_実, is福祉用具_予, is福祉用具_実 As Boolean

        With i予定_提供票
            ' A plan row with neither a service code nor an office key sorts before any actual
            ' row, so such blank rows never match.
            If .サービスコード = "" AndAlso .FK_事業所 = "" Then
                ret結果 = en.マッチング_結果.結果_予定の方が小さい
                Return ret結果
            End If

            '2017/12/26
            If .Equals_提供票(i実績_提供票, isサービス種別) Then
                ' Full equality through Equals_提供票 overrides every ordering rule below, and
                ' isサービス種別 is passed on to it.
                Return en.マッチング_結果.結果_一致
            End If

            ' Equipment rows can match by their linking key when is福祉用具_キー値で比較する is True.
            ' Otherwise they match by equal kind, office, code, start, end, unit price, product
            ' code and registration code. If neither holds, they fall through to the ordering
            ' checks.
            If .Is福祉用具 Then
                If is福祉用具_キー値で比較する = True AndAlso
                   .福祉用具用_提供票_予定と実績関連付けのためのキー = i実績_提供票.福祉用具用_提供票_予定と実績関連付けのためのキー Then
                    Return en.マッチング_結果.結果_一致
                Else
                    If fc.ToInt(.サービス種類) = fc.ToInt(i実績_提供票.サービス種類) AndAlso
                       .FK_事業所 = i実績_提供票.FK_事業所 AndAlso
                       .サービスコード = i実績_提供票.サービスコード AndAlso
                       .サービス開始_日時 = i実績_提供票.サービス開始_日時 AndAlso
                       .サービス終了_日時 = i実績_提供票.サービス終了_日時 AndAlso
                       .福祉用具用_単価 = i実績_提供票.福祉用具用_単価 AndAlso
                       .福祉用具用_商品コード = i実績_提供票.福祉用具用_商品コード AndAlso
                       .福祉用具用_登録コード = i実績_提供票.福祉用具用_登録コード Then
                        Return en.マッチング_結果.結果_一致
                    End If
                End If
            End If

            ' A non-option plan row against an option actual row gives 大きい, so option rows sort
            ' before non-option rows.
            If .Isオプション行 = False AndAlso i実績_提供票.Isオプション行 = True Then
                Return en.マッチング_結果.結果_予定の方が大きい
            ElseIf .Isオプション行 = True AndAlso i実績_提供票.Isオプション行 = False Then
                Return en.マッチング_結果.結果_予定の方が小さい
            End If

            ' Both sides' flags are read once here. The pairs below are then tried in this order:
            ' 中山間 user, 中山間 office, 特地, 処遇改善, equipment, period schedule.
            is期間あり_予 = .Is期間あり_スケジュール() : is期間あり_実 = i実績_提供票.Is期間あり_スケジュール
            is福祉用具_予 = .Is福祉用具 : is福祉用具_実 = i実績_提供票.Is福祉用具
            is特地加算行_予 = .Is特地加算行 : is特地加算行_実 = i実績_提供票.Is特地加算行
            is中山間地域_事業所加算行_予 = .Is中山間地域_事業所加算行 : is中山間地域_事業所加算行_実 = i実績_提供票.Is中山間地域_事業所加算行
            is中山間地域_利用者加算行_予 = .Is中山間地域_利用者加算行 : is中山間地域_利用者加算行_実 = i実績_提供票.Is中山間地域_利用者加算行
            is介護職員処遇改善加算行_予 = .Is介護職員処遇改善加算行 : is介護職員処遇改善加算行_実 = i実績_提供票.Is介護職員処遇改善加算行

            ' For each add-on type, the row with the flag sorts after the row without it. For
            ' example, a flagged plan row against an unflagged actual row gives 大きい.
            If is中山間地域_利用者加算行_予 = True AndAlso is中山間地域_利用者加算行_実 = False Then
                Return en.マッチング_結果.結果_予定の方が大きい
            ElseIf is中山間地域_利用者加算行_予 = False AndAlso is中山間地域_利用者加算行_実 = True Then
                Return en.マッチング_結果.結果_予定の方が小さい
            End If
            If is中山間地域_事業所加算行_予 = True AndAlso is中山間地域_事業所加算行_実 = False Then
                Return en.マッチング_結果.結果_予定の方が大きい
            ElseIf is中山間地域_事業所加算行_予 = False AndAlso is中山間地域_事業所加算行_実 = True Then
                Return en.マッチング_結果.結果_予定の方が小さい
            End If

            If is特地加算行_予 = True AndAlso is特地加算行_実 = False Then
                Return en.マッチング_結果.結果_予定の方が大きい
            ElseIf is特地加算行_予 = False AndAlso is特地加算行_実 = True Then
                Return en.マッチング_結果.結果_予定の方が小さい
            End If

            If is介護職員処遇改善加算行_予 = True AndAlso is介護職員処遇改善加算行_実 = False Then
                Return en.マッチング_結果.結果_予定の方が大きい
            ElseIf is介護職員処遇改善加算行_予 = False AndAlso is介護職員処遇改善加算行_実 = True Then
                Return en.マッチング_結果.結果_予定の方が小さい
            End If
            ' Both sides reach this block with the same add-on flags. They are ordered by numeric
            ' kind, then by office key, but only in the 大きい direction: a smaller plan key falls
            ' through to the parent-row checks.
            If .Is特地加算行や中山間地域行 OrElse .Is介護職員処遇改善加算行 Then

                If fc.ToInt(.サービス種類) > fc.ToInt(i実績_提供票.サービス種類) Then
                    Return en.マッチング_結果.結果_予定の方が大きい
                ElseIf fc.ToInt(.サービス種類) < fc.ToInt(i実績_提供票.サービス種類) Then
                    Return en.マッチング_結果.結果_予定の方が小さい
                End If

                If .FK_事業所 > i実績_提供票.FK_事業所 Then
                    Return en.マッチング_結果.結果_予定の方が大きい
                End If

                ' Every branch of this parent-row block returns 小さい or 大きい, so add-on rows can
                ' only match through Equals_提供票 above.
                If .親データ Is Nothing AndAlso i実績_提供票.親データ Is Nothing Then
                    Return en.マッチング_結果.結果_予定の方が小さい
                Else
                    If .親データ Is Nothing AndAlso i実績_提供票.親データ IsNot Nothing Then
                        Return en.マッチング_結果.結果_予定の方が小さい
                    End If

                    If .親データ IsNot Nothing AndAlso i実績_提供票.親データ Is Nothing Then
                        Return en.マッチング_結果.結果_予定の方が大きい
                    End If
                    ' Both parents are non-null here, because the two checks above return on the
                    ' null cases. A later parent start or end on the plan side gives 大きい, and
                    ' anything else, equal dates included, gives 小さい.
                    If .親データ.サービス開始_日時 > i実績_提供票.親データ.サービス開始_日時 Then
                        Return en.マッチング_結果.結果_予定の方が大きい
                    ElseIf .親データ.サービス終了_日時 > i実績_提供票.親データ.サービス終了_日時 Then
                        Return en.マッチング_結果.結果_予定の方が大きい

                    Else
                        Return en.マッチング_結果.結果_予定の方が小さい
                    End If
                End If

            End If

            ' Equipment rows sort after non-equipment rows.
            If is福祉用具_予 = True AndAlso is福祉用具_実 = False Then
                Return en.マッチング_結果.結果_予定の方が大きい
            ElseIf is福祉用具_予 = False AndAlso is福祉用具_実 = True Then
                Return en.マッチング_結果.結果_予定の方が小さい
            End If
            ' Equipment rows are ordered by service code (string comparison), then start date, end
            ' date, office key, 連番, unit price and product code. For example, equal code and dates
            ' with 連番 2 against 1 gives 大きい. A tie on every key gives 一致.
            If is福祉用具_予 Then
                If .サービスコード > i実績_提供票.サービスコード Then
                    Return en.マッチング_結果.結果_予定の方が大きい
                ElseIf .サービスコード < i実績_提供票.サービスコード Then
                    Return en.マッチング_結果.結果_予定の方が小さい
                End If
                ' Only the year-month-day part of the start is compared, so different times on the
                ' same day count as a tie.
                If fc.d日付関係.西暦YMD(.サービス開始_日時) > fc.d日付関係.西暦YMD(i実績_提供票.サービス開始_日時) Then
                    Return en.マッチング_結果.結果_予定の方が大きい
                ElseIf fc.d日付関係.西暦YMD(.サービス開始_日時) < fc.d日付関係.西暦YMD(i実績_提供票.サービス開始_日時) Then
                    Return en.マッチング_結果.結果_予定の方が小さい
                End If

                If fc.d日付関係.西暦YMD(.サービス終了_日時) > fc.d日付関係.西暦YMD(i実績_提供票.サービス終了_日時) Then
                    Return en.マッチング_結果.結果_予定の方が大きい
                ElseIf fc.d日付関係.西暦YMD(.サービス終了_日時) < fc.d日付関係.西暦YMD(i実績_提供票.サービス終了_日時) Then
                    Return en.マッチング_結果.結果_予定の方が小さい
                End If
                If .FK_事業所 > i実績_提供票.FK_事業所 Then
                    Return en.マッチング_結果.結果_予定の方が大きい

                ElseIf .FK_事業所 < i実績_提供票.FK_事業所 Then
                    Return en.マッチング_結果.結果_予定の方が小さい
                End If


                If .福祉用具用_連番 > i実績_提供票.福祉用具用_連番 Then
                    Return en.マッチング_結果.結果_予定の方が大きい

                ElseIf .福祉用具用_連番 < i実績_提供票.福祉用具用_連番 Then
                    Return en.マッチング_結果.結果_予定の方が小さい
                End If


                If .福祉用具用_単価 > i実績_提供票.福祉用具用_単価 Then
                    Return en.マッチング_結果.結果_予定の方が大きい

                ElseIf .福祉用具用_単価 < i実績_提供票.福祉用具用_単価 Then
                    Return en.マッチング_結果.結果_予定の方が小さい
                End If
                If .福祉用具用_商品コード > i実績_提供票.福祉用具用_商品コード Then
                    Return en.マッチング_結果.結果_予定の方が大きい

                ElseIf .福祉用具用_商品コード < i実績_提供票.福祉用具用_商品コード Then
                    Return en.マッチング_結果.結果_予定の方が小さい
                Else
                    Return en.マッチング_結果.結果_一致

                End If
            End If

            ' Rows with a period schedule sort after single-visit rows.
            If is期間あり_予 = True AndAlso is期間あり_実 = False Then
                Return en.マッチング_結果.結果_予定の方が大きい
            ElseIf is期間あり_予 = False AndAlso is期間あり_実 = True Then
                Return en.マッチング_結果.結果_予定の方が小さい
            End If

            ' Period rows are compared by kind and then start date. If the plan's office key is
            ' not greater, the 30日超 flags decide, and equal flags give 小さい, so this branch never
            ' returns 一致.
            If is期間あり_予 Then
                If fc.ToInt(.サービス種類) > fc.ToInt(i実績_提供票.サービス種類) Then
                    Return en.マッチング_結果.結果_予定の方が大きい
                ElseIf fc.ToInt(.サービス種類) < fc.ToInt(i実績_提供票.サービス種類) Then
                    Return en.マッチング_結果.結果_予定の方が小さい
                End If
                If fc.d日付関係.西暦YMD(.サービス開始_日時) > fc.d日付関係.西暦YMD(i実績_提供票.サービス開始_日時) Then
                    Return en.マッチング_結果.結果_予定の方が大きい
                ElseIf fc.d日付関係.西暦YMD(.サービス開始_日時) < fc.d日付関係.西暦YMD(i実績_提供票.サービス開始_日時) Then
                    Return en.マッチング_結果.結果_予定の方が小さい
                End If
                If .FK_事業所 > i実績_提供票.FK_事業所 Then
                    Return en.マッチング_結果.結果_予定の方が大きい
                Else

                    If .Is30日超スケジュール AndAlso i実績_提供票.Is30日超スケジュール = False Then
                        Return en.マッチング_結果.結果_予定の方が大きい
                    ElseIf .Is30日超スケジュール = False AndAlso i実績_提供票.Is30日超スケジュール Then
                        Return en.マッチング_結果.結果_予定の方が小さい
                    Else
                        Return en.マッチング_結果.結果_予定の方が小さい

                    End If
                End If
            Else
                'その他のサービス
                If fc.d日付関係.時間HM(.サービス開始_日時) > fc.d日付関係.時間HM(i実績_提供票.サービス開始_日時) Then
                    Return en.マッチング_結果.結果_予定の方が大きい
                ElseIf fc.d日付関係.時間HM(.サービス開始_日時) < fc.d日付関係.時間HM(i実績_提供票.サービス開始_日時) Then
                    Return en.マッチング_結果.結果_予定の方が小さい
                End If

                ' The rest of the services were compared by start time of day just above and now
                ' by end time, using hours and minutes only. Two visits on different dates at the
                ' same times tie on these checks.
                If fc.d日付関係.時間HM(.サービス終了_日時) > fc.d日付関係.時間HM(i実績_提供票.サービス終了_日時) Then
                    Return en.マッチング_結果.結果_予定の方が大きい
                ElseIf fc.d日付関係.時間HM(.サービス終了_日時) < fc.d日付関係.時間HM(i実績_提供票.サービス終了_日時) Then
                    Return en.マッチング_結果.結果_予定の方が小さい
                End If

                If fc.ToInt(.サービス種類) > fc.ToInt(i実績_提供票.サービス種類) Then
                    Return en.マッチング_結果.結果_予定の方が大きい
                ElseIf fc.ToInt(.サービス種類) < fc.ToInt(i実績_提供票.サービス種類) Then
                    Return en.マッチング_結果.結果_予定の方が小さい
                End If
                ' Here the service code is compared numerically through fc.ToInt, unlike the
                ' string comparison in the equipment branch. A smaller plan code does not return
                ' and falls through to the office check.
                If fc.ToInt(.サービスコード) > fc.ToInt(i実績_提供票.サービスコード) Then
                    Return en.マッチング_結果.結果_予定の方が大きい
                End If
                If .FK_事業所 > i実績_提供票.FK_事業所 Then
                    Return en.マッチング_結果.結果_予定の方が大きい
                Else
                    ' When isサービス種別 is set, small multi-function visit-care sorts after
                    ' visit-nursing and 通い, and visit-nursing sorts after 通い. Every other pairing,
                    ' equal types included, ends as 小さい.
                    If isサービス種別 Then

                        If .Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 AndAlso i実績_提供票.Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 Then
                            Return en.マッチング_結果.結果_予定の方が大きい
                        ElseIf .Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 AndAlso i実績_提供票.Is小規模多機能_提供票ビュー用_サービス種別_通い Then
                            Return en.マッチング_結果.結果_予定の方が大きい
                        ElseIf .Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 AndAlso i実績_提供票.Is小規模多機能_提供票ビュー用_サービス種別_通い Then
                            Return en.マッチング_結果.結果_予定の方が大きい
                        End If

                    End If
                    Return en.マッチング_結果.結果_予定の方が小さい

                End If

            End If

        End With

    End Function
    ''' <summary>
    ''' Returns the 別表 rows for plan or actual, with each group's detail rows placed before its
    ''' total row. is完了イベント不要 skips the short-stay day count and the completion event, and is提供票別表
    ''' is only passed on to that event.
    ''' </summary>
    Public Function Make別表リスト(
                                    ByVal isプランor実績 As en.プランまたは実績,
                                    Optional ByVal is完了イベント不要 As Boolean = False,
                                    Optional ByVal is提供票別表 As Boolean = False
                                  ) As List(Of c請求_基本)


        ' The working copay for each public-expense entry is seeded from 本人負担額1 before any Make別表
        ' pass uses it.
        For Each item As c請求_公費情報 In 公費リスト
            item.計算用_本人負担額 = item.本人負担額1
        Next

        ' Holds 100 slots indexed by service-kind code, where MinValue means no kind-specific
        ' limit. The three card limits are written in, and slot 0 is reset afterwards so that a
        ' kind stored as 0 on the card never carries a limit. A kind code outside 0–99 would throw
        ' ArgumentOutOfRangeException.
        Dim list種類別制限給付 As New List(Of Integer)

        Dim i As Integer
        For i = 0 To 99 Step 1
            list種類別制限給付.Add(Integer.MinValue)
        Next
        list種類別制限給付(保険証情報.種類別制限給付サービス種類1) = 保険証情報.種類別制限給付単位数1
        list種類別制限給付(保険証情報.種類別制限給付サービス種類2) = 保険証情報.種類別制限給付単位数2
        list種類別制限給付(保険証情報.種類別制限給付サービス種類3) = 保険証情報.種類別制限給付単位数3
        list種類別制限給付(0) = Integer.MinValue

        Dim dbl制限給付率 As Double
        dbl制限給付率 = c請求_負担額減額.Get負担額減額認定による変更された保険給付率(負担額減額リスト, 請求年月_月末)

        ' A negative rate from the reduction lookup means no reduction applies, and the card's own
        ' rate is used instead.
        If dbl制限給付率 < 0 Then

            dbl制限給付率 = 保険証情報.制限給付率
        End If

        Dim list月間DB_データ As List(Of c月間DB_データ)
        Dim list_集計_明細_合計 As List(Of c請求_基本)
        Dim list単位数管理DB_データ As List(Of c単位数管理DB_データ)

        ' A new list is built from the invoice rows, so the passes below can add to or remove from
        ' it without touching the source list. The row objects themselves are the same ones.
        If isプランor実績 = en.プランまたは実績.プラン Then
            list月間DB_データ = DB月間プラン_リスト
            list_集計_明細_合計 = New List(Of c請求_基本)(予定_提供票リスト.ToArray())
            list単位数管理DB_データ = DB単位数管理プラン_リスト
        Else
            list月間DB_データ = DB月間実績_リスト
            list_集計_明細_合計 = New List(Of c請求_基本)(実績_提供票リスト.ToArray())
            list単位数管理DB_データ = DB単位数管理実績_リスト
        End If
        Dim is端数処理を切り捨てる As Boolean = False
        ' An insured number whose first character is "H" switches on truncation, which is later
        ' used in the self-pay calculation.
        If "H" = Mid(保険証情報.被保険者番号, 1, 1) Then
            is端数処理を切り捨てる = True
        End If
        ' While the service certificate is printed with full self-pay, the rate is also set to 0
        ' on the shared insurance-card object, so the change lasts after this call. Truncation is
        ' turned off.
        If Me.Isサービス提供証明書印刷中 Then
            If dlgサービス計画証明書.Is利用者全額負担 Then
                Me.保険証情報.制限給付率 = 0
                dbl制限給付率 = 0
                is端数処理を切り捨てる = False
            End If
        End If
        Dim is合計行を統合する As Boolean = False
        ' A mid-month switch between 居宅 and 予防 in either direction makes the passes merge total
        ' rows.
        If Me.保険証情報.Is月途中_居宅_予防 OrElse Me.保険証情報.Is月途中_予防_居宅 Then
            is合計行を統合する = True
        End If

        '2013.11.19 'ADD Sta  コード変更に係る日割り「０」設定のため拡張
        Dim list別表_明細行_サービス種類 As New List(Of c請求_基本)
        Dim list別表_合計行_サービス種類 As List(Of c請求_基本)
        ' The first pass groups the copied invoice rows into detail rows by office and service
        ' code.
        c請求_基本.Make別表(Me._p請求計算方式, en.別表_集計タイプ.明細行_事業所サービスコード別, list_集計_明細_合計, list別表_明細行_サービス種類,
                            Me.保険証情報.Is自社の利用者, dbl制限給付率, Me.保険証情報.月内_最高支給限度額, Me.公費リスト, list種類別制限給付, list単位数管理DB_データ, is端数処理を切り捨てる,
                            False,
                            is合計行を統合する,
                            False
                            )


        '2013.11.19 'ADD End  コード変更に係る日割り「０」設定のため拡張

        For Each item As c請求_公費情報 In Me.公費リスト
            ' The copay is saved after the first pass and restored before the final totals pass,
            ' so the provisional pass below does not leave its changes behind.
            item.計算用_Debug_直前の本人負担額 = item.計算用_本人負担額
        Next
        list別表_合計行_サービス種類 = New List(Of c請求_基本)
        ' These provisional totals by office and service kind only serve the folding loop below,
        ' and the list is replaced before the final pass.
        c請求_基本.Make別表(Me._p請求計算方式, en.別表_集計タイプ.合計行_事業所サービス種類別, list別表_明細行_サービス種類, list別表_合計行_サービス種類,
                            Me.保険証情報.Is自社の利用者, dbl制限給付率, Me.保険証情報.月内_最高支給限度額, Me.公費リスト, list種類別制限給付, list単位数管理DB_データ, is端数処理を切り捨てる,
                            False,
                            is合計行を統合する,
                            False
                            )

        ' RemoveAt uses the iterator's current index, so it depends on cFor walking in the
        ' last-to-first order requested here.
        Dim ic2 As New cFor(Of c請求_基本)(list別表_合計行_サービス種類, cFor(Of c請求_基本).en処理順.最後から)

        For Each item合計 As c請求_基本 In ic2
            ' Treatment-improvement totals are dropped from the provisional list without being
            ' folded.
            If item合計.Is介護職員処遇改善加算行 Then
                list別表_合計行_サービス種類.RemoveAt(ic2._pInt処理中Index)
                Continue For
            End If
            Dim ic1 As New cFor(Of c請求_基本)(list別表_明細行_サービス種類, cFor(Of c請求_基本).en処理順.先頭から)
            For Each item明細 As c請求_基本 In ic1
                ' The first detail row with the same kind, office, 30日超 flag and add-on type (特地,
                ' 中山間 office or 中山間 user) is replaced by a full clone of the total. The total is
                ' then removed, so that detail row carries the computed add-on values.
                If item明細.intサービス種類 = item合計.intサービス種類 AndAlso
                    item明細.FK_事業所 = item合計.FK_事業所 AndAlso
                item明細.Is30日超スケジュール = item合計.Is30日超スケジュール Then
                    If (item合計.Is特地加算行 AndAlso item明細.Is特地加算行) OrElse
                   (item合計.Is中山間地域_事業所加算行 AndAlso item明細.Is中山間地域_事業所加算行) OrElse
                    (item合計.Is中山間地域_利用者加算行 AndAlso item明細.Is中山間地域_利用者加算行) Then
                        list別表_明細行_サービス種類(ic1._pInt処理中Index) = c請求_基本.Clone完全(item合計)
                        list別表_合計行_サービス種類.RemoveAt(ic2._pInt処理中Index)
                        Exit For
                    End If
                End If
            Next
        Next


        ' The call covers both lists at once, so it runs at most once, however many
        ' treatment-improvement detail rows there are.
        Dim is介護職員処遇改善加算を表示する As Boolean = False
        For Each item明細 As c請求_基本 In list別表_明細行_サービス種類
            If item明細.Is介護職員処遇改善加算行 Then
                '2020.10.22 この処理を入れないと別表上必要な単位数が算出されない
                c介護職員処遇改善_加算率.s_Calc介護職員処遇改善加算行_単位数(list別表_合計行_サービス種類, list別表_明細行_サービス種類, True)
                is介護職員処遇改善加算を表示する = True
                Exit For
            End If
        Next

        Dim is加算行が月末分であったので明細行に移した As Boolean = False
        '2013/04/04 特地分の明細行が上段にあり、下段に集計行・合計行がある制約を取り除き、すべて上下絡めて自由に配置可能になったが、
        'Method [Make別表リスト]で上段の特地分の明細行を下段の集計行・合計行へ移すと上段と下段の単位数合計が異なる。
        'これを防ぐため特地分の明細行がある場合は無条件で移動されるのを阻止して上段に残す。
        For Each item明細 As c請求_基本 In list別表_明細行_サービス種類
            If item明細.Is特地加算行や中山間地域行 AndAlso item明細.Is福祉用具 = False Then
                item明細.Is合計行 = False
                item明細.Is明細行 = True

                is加算行が月末分であったので明細行に移した = True
                Exit For

            End If

        Next
        For Each item As c請求_公費情報 In Me.公費リスト
            ' Every public-expense copay goes back to the value saved after the first pass,
            ' undoing what the provisional pass consumed.
            item.計算用_本人負担額 = item.計算用_Debug_直前の本人負担額
        Next

        list別表_合計行_サービス種類 = New List(Of c請求_基本)
        ' The final totals pass differs from the first two only by passing True in the eighth
        ' argument.
        c請求_基本.Make別表(Me._p請求計算方式, en.別表_集計タイプ.合計行_事業所サービス種類別, list別表_明細行_サービス種類, list別表_合計行_サービス種類,
                            Me.保険証情報.Is自社の利用者, dbl制限給付率, Me.保険証情報.月内_最高支給限度額, Me.公費リスト, list種類別制限給付, list単位数管理DB_データ, is端数処理を切り捨てる,
                            True,
                            is合計行を統合する,
                            False
                            )

        '2017/09/05
        s_送迎減算による合計単位数の調整(list別表_明細行_サービス種類, list別表_合計行_サービス種類)

        ' The loop runs backward so that RemoveAt(ix) does not skip the row that moves into ix. It
        ' removes option rows with zero units and no full self-pay units, and total or
        ' treatment-improvement rows under the 利用提供票別表 method. It also removes limit-exempt rows
        ' with zero units when the current tab is the 国保連 data output.
        For ix As Integer = list別表_明細行_サービス種類.Count - 1 To 0 Step -1
            Dim uc As c請求_基本 = list別表_明細行_サービス種類(ix)
            With uc
                If .Isオプション行 Then
                    If .公費含むサービス単位数_金額(0) = 0 AndAlso .利用者全額負担分単位数 = 0 Then
                        list別表_明細行_サービス種類.RemoveAt(ix)
                        Continue For
                    End If
                End If
                If .Is合計行 OrElse .Is介護職員処遇改善加算行 Then
                    If Me._p請求計算方式 = en.請求計算方式.利用提供票別表_方式 Then
                        list別表_明細行_サービス種類.RemoveAt(ix)
                        Continue For
                    End If
                End If
                If .Is限度基準対象外_データ AndAlso
                   Run.MinorNo = en.タブシート_番号.請求_国保連_データ出力 AndAlso
                   .公費含むサービス単位数_金額(0) = 0 Then
                    list別表_明細行_サービス種類.RemoveAt(ix)
                    Continue For
                End If
            End With
        Next

        Dim list集計_明細行_サービス種類 As New List(Of c請求_基本)

        ' Add-on totals go straight into the output. Every other total is preceded by the detail
        ' rows whose office number, kind and 30日超 flag match it.
        For Each ur合 As c請求_基本 In list別表_合計行_サービス種類
            If ur合.Is特地加算行や中山間地域行 Then
                list集計_明細行_サービス種類.Add(ur合)
                Continue For
            End If
            ' Indexes 1–31 stand for days of the month, and index 0 is never counted.
            Dim ar対象月の介護サービス利用状況_日ごと As Boolean() = New Boolean(31) {}
            ' A row marked as both detail and total is appended alone, with no detail rows
            ' collected for it.
            If ur合.Is明細行 AndAlso ur合.Is合計行 Then
                'ok 
            Else
                Dim is介護職員処遇改善加算を表示する_日程表上に障害が出ないように_介護職員処遇改善加算を別集計 As Boolean = False
                Dim ur明 As c請求_基本 = Nothing
                For ix明 As Integer = 0 To list別表_明細行_サービス種類.Count - 1
                    ur明 = list別表_明細行_サービス種類(ix明)
                    With ur明
                        ' The match here uses 事業所番号, while the folding loop above used FK_事業所.
                        If ur合.事業所番号 = .事業所番号 AndAlso
                           ur合.サービス種類 = .サービス種類 AndAlso
                           ur合.Is30日超スケジュール = .Is30日超スケジュール Then

                            list集計_明細行_サービス種類.Add(ur明)
                            ' A treatment-improvement detail row adds its over-limit units to the
                            ' total, and the full self-pay is recomputed as Fix(units × price /
                            ' 100). For example, 50 units at price 1000 gives 500.
                            If .Is介護職員処遇改善加算行 Then
                                With ur合
                                    .区分支給限度基準を超える単位数 += ur明.区分支給限度基準を超える単位数
                                    ur合.利用者負担額_全額自費分 = Fix(ur合.区分支給限度基準を超える単位数 * ur合.単位数単価 / 100.0)
                                End With
                                is介護職員処遇改善加算を表示する_日程表上に障害が出ないように_介護職員処遇改善加算を別集計 = True
                            End If
                        End If
                        ' Every detail row scanned, matched or not, has its kind-limit units set
                        ' to zero.
                        For cnt種類 As Integer = 0 To .公費含む種類支給限度基準内単位数.Length - 1
                            .公費含む種類支給限度基準内単位数(cnt種類) = 0
                            .種類支給限度基準を超える単位数 = 0
                        Next
                    End With
                Next
                ' The zero-benefit-rate full payment is added on top of the recomputed self-pay.
                If is介護職員処遇改善加算を表示する_日程表上に障害が出ないように_介護職員処遇改善加算を別集計 Then
                    With ur合
                        .利用者負担額_全額自費分 += ur合.償還払い等での給付率0パーセントによる全額利用者負担金額
                    End With
                End If

            End If


            If ur合.Is保険外サービス Then
                'OK
            Else
                ' Example: 1000 units within the limit, 0 exempt, 200 over, and a price of
                ' 1000. The total is 12000 and the insured part is 10000. With a benefit rate
                ' of 0 or truncation, the full self-pay is 12000. Otherwise it is 2000.
                Dim i区分支給限度基準内と超単位数 As Integer = ur合.公費含む区分支給限度基準内単位数(0) +
                                                            ur合.公費含む区分支給限度対象外_単位数(0) +
                                                            ur合.区分支給限度基準を超える単位数
                ' Fix truncates toward zero, so fractions of a yen are dropped. For example, 1234
                ' units at price 1001 gives 12352.34 and then 12352.
                Dim i全額利用者負担金額 As Integer = Fix(i区分支給限度基準内と超単位数 * ur合.単位数単価 / 100.0)
                Dim i利用者負担額_保険対象分 As Integer = CInt(Fix((i区分支給限度基準内と超単位数 - ur合.区分支給限度基準を超える単位数) * ur合.単位数単価 / 100.0))
                If 0 = ur合.保険給付率 OrElse is端数処理を切り捨てる Then
                    ur合.利用者負担額_全額自費分 = i全額利用者負担金額
                Else
                    ' A 30-day-over row keeps the full self-pay it already has.
                    If ur合.Is30日超スケジュール Then
                    Else
                        ur合.利用者負担額_全額自費分 = i全額利用者負担金額 - i利用者負担額_保険対象分
                    End If
                End If
            End If


            With ur合
                ' Service days are counted from monthly DB rows with the same kind and office.
                ' Night-visit base rows and 7X initial-add-on and reduction rows are skipped, and
                ' a 30日超 total always ends with 0 days.
                .サービス実日数 = 0

                For Each ux12 As c月間DB_データ In list月間DB_データ

                    With ux12
                        If fc.ToInt(ur合.サービス種類) = fc.ToInt(.対象_サービス種類) AndAlso
                       ur合.FK_事業所 = .FK_サービス事業所 AndAlso
                       Not .Is夜間訪問_基本 AndAlso
                       Not .Is地域密着型_7X_初期加算行 AndAlso
                       Not .Is地域密着型_7X_減算独立行 AndAlso
                       Not ur合.Is30日超スケジュール Then

                            ' Whether the total has a period schedule decides how days are marked:
                            ' a period marks every day from start to end inclusive (for example,
                            ' days 3 to 5 marks three), and anything else marks only the start
                            ' day.
                            If ur合.Is期間あり_スケジュール = True Then
                                Dim i始 As Integer = fc.d日付関係.日付D_Int(.サービス開始日時)
                                Dim i終 As Integer = fc.d日付関係.日付D_Int(.サービス終了日時)

                                For ix13 As Integer = i始 To i終 Step 1
                                    ar対象月の介護サービス利用状況_日ごと(ix13) = True
                                Next
                            Else
                                ar対象月の介護サービス利用状況_日ごと(fc.d日付関係.日付D_Int(.サービス開始日時)) = True
                            End If
                        End If
                    End With
                Next

                ' Each day is marked once, so several visits on the same day count as one service
                ' day.
                For i日付 As Integer = 1 To 31 Step 1
                    If ar対象月の介護サービス利用状況_日ごと(i日付) = True Then .サービス実日数 += 1
                Next
            End With

            list集計_明細行_サービス種類.Add(ur合)
        Next


        If is完了イベント不要 = False Then
            Dim list月間 As List(Of c月間DB_データ) = DB月間プラン_リスト
            If isプランor実績 = en.プランまたは実績.実績 Then list月間 = DB月間実績_リスト

            ' Short-stay days are computed from the same plan or actual monthly list just before
            ' the event is raised.
            Me.Calc当月分短期利用日数(list月間)

            RaiseEvent Notify合計行作成完了(isプランor実績, list集計_明細行_サービス種類, 公費リスト, list単位数管理DB_データ, is提供票別表)
        End If

        Return list集計_明細行_サービス種類

    End Function
    ''' <summary>
    ''' For each total row with negative units, the units of all total rows with the same kind and
    ''' office are added up. If that sum is still negative, the group's add-on detail rows and all
    ''' of its total rows are zeroed. For example, totals of -50 and +30 give -20 and are zeroed,
    ''' while -50 and +80 give 30 and are kept.
    ''' </summary>
    Private Sub s_送迎減算による合計単位数の調整(ByVal io別表_明細行リスト As List(Of c請求_基本), ByVal io別表_合計行リスト As List(Of c請求_基本))
        For Each ut送迎合 As c請求_基本 In io別表_合計行リスト
            If ut送迎合.Is合計行 AndAlso 0 > ut送迎合.公費含むサービス単位数_金額(0) Then
                Dim i合計減算正となる単位数 As Integer = 0
                For Each ut0合 As c請求_基本 In io別表_合計行リスト
                    With ut0合
                        If ut送迎合.intサービス種類 = .intサービス種類 AndAlso ut送迎合.FK_事業所 = .FK_事業所 Then
                            i合計減算正となる単位数 += .公費含むサービス単位数_金額(0)
                        End If
                    End With
                Next
                If 0 > i合計減算正となる単位数 Then
                    ' When no detail list is given, only the total rows are zeroed.
                    If io別表_明細行リスト IsNot Nothing Then
                        For Each ua0明 As c請求_基本 In io別表_明細行リスト
                            With ua0明
                                If ut送迎合.intサービス種類 = .intサービス種類 AndAlso ut送迎合.FK_事業所 = .FK_事業所 Then
                                    ' Only 特地, 中山間 and treatment-improvement detail rows of the
                                    ' group are cleared, and their within-limit units and money
                                    ' fields keep their values.
                                    If .Is特地加算行や中山間地域行 OrElse .Is介護職員処遇改善加算行 Then
                                        For cnt09 As Integer = 0 To .公費含むサービス単位数_金額.Length - 1
                                            .公費含むサービス単位数_金額(cnt09) = 0

                                            .公費含む種類支給限度基準内単位数(cnt09) = 0
                                            .公費含む区分支給限度対象外_単位数(cnt09) = 0
                                        Next
                                        .区分支給限度基準を超える単位数 = 0

                                    End If
                                End If
                            End With
                        Next
                    End If

                    For Each ua0合 As c請求_基本 In io別表_合計行リスト
                        With ua0合
                            If ut送迎合.intサービス種類 = .intサービス種類 AndAlso ut送迎合.FK_事業所 = .FK_事業所 Then
                                ' Unlike the detail rows, the group's total rows also lose their
                                ' within-limit units, cost, benefit and insured copay.
                                For cnt09 As Integer = 0 To .公費含むサービス単位数_金額.Length - 1
                                    .公費含むサービス単位数_金額(cnt09) = 0

                                    .公費含む種類支給限度基準内単位数(cnt09) = 0
                                    .公費含む区分支給限度基準内単位数(cnt09) = 0
                                    .公費含む区分支給限度対象外_単位数(cnt09) = 0
                                Next
                                .区分支給限度基準を超える単位数 = 0
                                .費用総額 = 0
                                .保険給付額 = 0
                                .利用者負担額_保険対象分 = 0
                            End If
                        End With
                    Next
                End If
            End If
        Next
    End Sub

End Class
