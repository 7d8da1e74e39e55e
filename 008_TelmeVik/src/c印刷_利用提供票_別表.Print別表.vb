' Builds the print data for the separate table (別表) of the usage or provision slip, one cell list
' per printed block, appended to pAllDataList. The target office list decides how many passes run.
' Each pass rebuilds this instance's billing state through make利用票データ, trims and regroups
' m別表_明細行と合計行リスト, and cuts it into cell lists. When a dictionary is given, each list is also
' tagged with a GroupKey. make利用票データ clones the billing data, regenerates the plan and actual
' schedules, the separate-table lists and the merged display rows, and zeroes the unit and amount
' totals. The shared helpers drop add-on rows and order merged rows into groups by service kind
' and office.
Option Strict Off
Option Explicit On

Partial Public Class c印刷_利用提供票_別表

    ''' <summary>
    ''' Adds cell lists to pAllDataList. A usage slip gets one pass. A provision slip gets one pass
    ''' for i印刷対象_事業所番号, or none in linked mode; in linked mode only the office numbers of the total
    ''' rows in i別表_明細行と合計行リスト are added to i連携_指定FK_事業所リスト.
    ''' </summary>
    Public Sub Print利用提供票_別表(is利用票または提供票 As en.利用票または提供票,
                                     isプランまたは実績 As en.プランまたは実績,
                                     is保険外サービスを印刷しない As Boolean,
                                     i請求データ As c請求_利用者情報,
                                     ByRef i別表_明細行と合計行リスト As List(Of c請求_基本),
                                     pAllDataList As List(Of List(Of c印刷_Cell)),
                                     PrefixId As String,
                                     i印刷対象_事業所番号 As String,
                                     is連携 As Boolean,
                                     i連携_加入者ID As String,
                                     i連携_指定FK_事業所リスト As List(Of String),
                                     groupKeysBy印刷CellList As Dictionary(Of List(Of c印刷_Cell), GroupKey)
                                     )

        '-------------------------------------------------
        Dim m処理対象_事業所番号リスト As New List(Of String)
        ' The list's length is the number of passes the loop below makes; its values are not read
        ' inside the loop.
        If is利用票または提供票 = en.利用票または提供票.利用票 Then
            ' A single entry so that a usage slip is processed exactly once, whatever office is
            ' requested.
            m処理対象_事業所番号リスト.Add("")

        Else
            ' Mid takes the first ten characters of the literal; when the target office number
            ' equals them, the method returns before any list is added.
            If Mid("000000000000_0", 1, 10) = i印刷対象_事業所番号 Then
                Exit Sub

            ElseIf is連携 = False Then
                m処理対象_事業所番号リスト.Add(i印刷対象_事業所番号)

            Else
                ' In linked mode no office number is added to m処理対象_事業所番号リスト, so the loop below
                ' makes no passes; only the caller's FK list grows.
                If is連携 Then
                    Dim s As New cSqlString
                    For Each wKihon As c請求_基本 In i別表_明細行と合計行リスト
                        With wKihon
                            ' Only total rows carry the office numbers collected here; detail rows
                            ' are skipped.
                            If .Is合計行 = False Then Continue For
                            s.Add(.事業所番号, True, "", ",", "")
                        End With
                    Next
                    ' Each value collected by cSqlString is appended, and the caller's list keeps
                    ' whatever it already held.
                    For Each wFK In s.List
                        i連携_指定FK_事業所リスト.Add(wFK)
                    Next
                End If
            End If
        End If

        '-------------------------------------------------
        For Each m処理対象_事業所番号 In m処理対象_事業所番号リスト
            ' The data is always rebuilt in provision-slip mode here, whichever slip type was
            ' passed in. This call replaces m請求計算情報 and zeroes every unit and amount total before
            ' the rows are used.
            make利用票データ(isプランまたは実績, en.利用票または提供票.提供票, is保険外サービスを印刷しない, i請求データ)

            ' With the flag True, this trim also drops detail rows for the staff-treatment add-on,
            ' on top of the regional add-on detail rows that are always dropped.
            m別表_明細行と合計行リスト = trim特地加算_明細行(m別表_明細行と合計行リスト, True) '自費分=特地加算をのぞく'
            '**********   
            Dim bb別表_明細行と合計行リスト_List As New List(Of List(Of c請求_基本))
            Dim wDataメモリ As New List(Of c請求_基本)
            Dim 新_別表_明細行と合計行リスト = New List(Of c請求_基本)
            ' Regroups the rows into three runs. Ordinary rows are bucketed by service kind plus
            ' FK_事業所, in order of first appearance; limit-exempt rows follow; the two other-office
            ' total rows come last. Example: A(kind 11, office X), B(13, Y), C(11, X), E(exempt),
            ' T(other-office total) become A, C, B, E, T.
            For Each w明細行 As c請求_基本 In m別表_明細行と合計行リスト
                If mConst名称_他事業所計 = w明細行.サービス名称 OrElse mConst名称_他事業所計_限度対象外 = w明細行.サービス名称 Then
                    新_別表_明細行と合計行リスト.Add(w明細行)
                Else
                    If w明細行.Is限度基準対象外_データ Then
                        wDataメモリ.Add(w明細行)
                    Else
                        Dim wAdded As Boolean = False
                        For Each wList In bb別表_明細行と合計行リスト_List
                            ' Only the first row of each bucket is compared, because every row in
                            ' a bucket shares that kind and office.
                            If wList(0).intサービス種類 = w明細行.intサービス種類 AndAlso wList(0).FK_事業所 = w明細行.FK_事業所 Then
                                wAdded = True
                                wList.Add(w明細行)
                                Exit For
                            End If
                        Next
                        If wAdded = False Then
                            Dim wList As New List(Of c請求_基本)
                            wList.Add(w明細行)
                            bb別表_明細行と合計行リスト_List.Add(wList)
                        End If
                    End If
                End If
            Next
            Dim w明細行と合計行リスト As New List(Of c請求_基本)
            For Each wList In bb別表_明細行と合計行リスト_List
                For Each w明細行 In wList
                    w明細行と合計行リスト.Add(w明細行)
                Next
            Next
            For Each w明細行 In wDataメモリ
                w明細行と合計行リスト.Add(w明細行)
            Next
            For Each w明細行 In 新_別表_明細行と合計行リスト
                w明細行と合計行リスト.Add(w明細行)
            Next
            ' The field is replaced, so the print call below and Get宛先提供事業所キー both see the
            ' regrouped order.
            m別表_明細行と合計行リスト = w明細行と合計行リスト
            '**********
            Dim idx As Integer = 0
            ' idx is changed only by the print call, so the loop depends on that call moving idx
            ' forward past the rows it consumed.
            Do Until idx >= m別表_明細行と合計行リスト.Count
                Dim iAllDataList As New List(Of c印刷_Cell)
                ' idx_start keeps where this block began, so the group key is read from the first
                ' row of the block.
                Dim idx_start As Integer = idx
                print利用提供票_別表_印刷_ヘッダと明細とフッタ(is利用票または提供票, isプランまたは実績, m別表_明細行と合計行リスト, iAllDataList, idx, is連携, i連携_加入者ID)

                ' The list is added before the prefix is set below, so pAllDataList.Count already
                ' includes it there.
                pAllDataList.Add(iAllDataList)
                If groupKeysBy印刷CellList IsNot Nothing Then
                    ' No key is recorded when the block started past the end of the rows.
                    If Me.m別表_明細行と合計行リスト.Count > idx_start Then
                        Dim wFK_事業所 As String = Nothing
                        Dim w事業所No As String = Nothing
                        Dim w事業所名 As String = Nothing
                        ' Office key, number and name are filled only for provision slips; for
                        ' usage slips they stay Nothing.
                        If is利用票または提供票 = en.利用票または提供票.提供票 Then
                            Get宛先提供事業所キー(Me.m別表_明細行と合計行リスト, idx_start, wFK_事業所, w事業所No)
                            w事業所名 = Get宛先提供事業所名(Me.m別表_明細行と合計行リスト)
                        End If

                        Dim wGroupKey As New GroupKey(
                            i請求データ,
                            If(is利用票または提供票 = en.利用票または提供票.利用票, 帳票種別.利用票, 帳票種別.提供票),
                            表種別.別表,
                            wFK_事業所,
                            w事業所No,
                            w事業所名)
                        ' Each iAllDataList is newly created in this pass, so the reference key is
                        ' never a duplicate and Add does not throw.
                        groupKeysBy印刷CellList.Add(iAllDataList, wGroupKey)
                    End If
                End If
                If PropRes.DlgPrintByJigyosyo Then
                    If 0 < iAllDataList.Count Then
                        ' Example: PrefixId "P" with three lists already in pAllDataList, this one
                        ' included, gives Format(4, "000"), so the prefix is "P004".
                        iAllDataList(0).prefix = PrefixId + Format(pAllDataList.Count + 1, "000")
                    End If
                End If
            Loop
        Next

    End Sub

    ''' <summary>
    ''' Returns a new list and leaves the input unchanged. Non-total detail rows that are regional
    ''' add-on or mountain-area rows are always dropped. Staff-treatment add-on rows are dropped
    ''' only when the flag is set and the row is a non-total detail row. Every other row, total rows
    ''' included, is kept in its original order.
    ''' </summary>
    Private Shared Function trim特地加算_明細行(ByVal i別表_明細行_合計行リスト As List(Of c請求_基本),
                                                Optional ByVal is明細行の介護職員処遇改善加算行も除外する As Boolean = False
                                                ) As List(Of c請求_基本)

        Dim mResults As New List(Of c請求_基本)
        For Each w明細行 As c請求_基本 In i別表_明細行_合計行リスト
            With w明細行
                ' The empty branch is the drop: a matching row is simply not added to mResults.
                If (.Is合計行 = False) AndAlso
                .Is明細行 AndAlso
                .Is特地加算行や中山間地域行 Then
                    '--------------------
                    '--------------------
                ElseIf .Is介護職員処遇改善加算行 Then
                    ' A total row, or a staff-treatment add-on row when the flag is False, falls
                    ' through and is kept.
                    If is明細行の介護職員処遇改善加算行も除外する AndAlso
                    .Is明細行 AndAlso
                    .Is合計行 = False Then
                        Continue For

                    End If
                    Debug.Print("c印刷_利用提供票_別表.trim特地加算_明細行(): 介護職員処遇改善加算行は、どうする？？？？")
                    mResults.Add(w明細行)

                Else

                    mResults.Add(w明細行)
                End If

            End With
        Next
        Return mResults

    End Function


    ''' <summary>
    ''' Rebuilds this instance's state from a clone of i請求データ, so the caller's object does not
    ''' receive the schedules and lists built here. It zeroes every own-office and other-office unit
    ''' and amount total. It then builds the plan side, then the actual side, then merges the two
    ''' into 表示印刷用_提供票リスト. The plan lists must exist before the merge reads them.
    ''' </summary>
    Private Sub make利用票データ(isプランまたは実績 As en.プランまたは実績,
                                 ByVal i利用票または提供票 As en.利用票または提供票,
                                 is保険外サービスを印刷しない As Boolean,
                                 ByVal i請求データ As c請求_利用者情報)

        Me.m単位数_利用分 = 0
        Me.m単位数_種類支給限度基準を超える単位数 = 0
        Me.m単位数_種類支給限度内 = 0
        Me.m単位数_区分支給限度基準を超える単位数 = 0
        Me.m単位数_区分支給限度内 = 0
        Me.m単位数_区分支給限度対象外単位数 = 0

        Me.m金額_費用総額 = 0
        Me.m金額_保険負担分 = 0
        Me.m金額_公費負担分 = 0
        Me.m金額_利用者負担分 = 0
        Me.m金額_利用者負担_全額自費分 = 0

        Me.m単位数_その他事業所分_利用分 = 0
        Me.m単位数_その他事業所分_種類支給限度基準を超える単位数 = 0
        Me.m単位数_その他事業所分_種類支給限度内 = 0
        Me.m単位数_その他事業所分_区分支給限度基準を超える単位数 = 0
        Me.m単位数_その他事業所分_区分支給限度内 = 0
        Me.m単位数_その他事業所分_区分支給限度対象外単位数 = 0

        Me.m金額_その他事業所分_費用総額 = 0
        Me.m金額_その他事業所分_保険負担分 = 0
        Me.m金額_その他事業所分_公費負担分 = 0
        Me.m金額_その他事業所分_利用者負担分 = 0
        Me.m金額_その他事業所分_利用者負担_全額自費分 = 0

        Dim w予定_別表明細行と合計行リスト As List(Of c請求_基本) = Nothing
        Dim w実績_別表明細行と合計行リスト As List(Of c請求_基本) = Nothing

        ' Every later step works on this clone through the With block.
        Me.m請求計算情報 = c請求_利用者情報.Clone(i請求データ)
        With Me.m請求計算情報


            '--------------------------------------
            Dim wPrint別表_単位数クリア As Boolean


            ' Schedules are cleared first, so the additions below do not pile onto schedules left
            ' by an earlier pass.
            .Clearスケジュール情報()
            For Each wScheduleDB As c月間DB_データ In Me.m請求計算情報.DB月間プラン_リスト
                ' When 保険外 services are to be left out, service kind 99 is skipped; medical
                ' home-nursing codes are always skipped from the schedule.
                If is保険外サービスを印刷しない AndAlso fc.ToInt(wScheduleDB.対象_サービス種類, False) = 99 Then
                Else
                    If mAdo_Welnolio.Is医療訪問看護_サービスコード(wScheduleDB.対象_サービスコード) Then
                        '-------------------
                    Else
                        .Makeサービス種類別スケジュール_リスト追加(Me.m請求計算情報.DB月単位情報_プラン, wScheduleDB, en.プランまたは実績.プラン)
                    End If
                End If
            Next

            '--------------------------------------
            wPrint別表_単位数クリア = False
            ' When the requested side is not the plan, unit lists are not initialised for the
            ' plan; the clear flag is passed to Make別表リスト instead.
            If en.プランまたは実績.プラン <> isプランまたは実績 Then
                wPrint別表_単位数クリア = True
            Else
                .Makeサービス種類別単位数リスト初期化(Me.m請求計算情報.DB月間プラン_リスト, Me.m請求計算情報.DB月単位情報_プラン, Me.m請求計算情報.DB単位数管理プラン_リスト)
            End If

            '----特地加算行や中山間地域行である
            '-------------
            If i利用票または提供票 = en.利用票または提供票.提供票 Then
                ' Provision slips use the per-office print sort order; usage slips use the
                ' screen-display sort order. The actual side below always uses the per-office
                ' print order.
                .Make提供票リスト(en.ソート_請求_基本.印刷用_事業所別_時間順_短期系_用具_特地加算, en.プランまたは実績.プラン, fc.Is小規模多機能版_認証済み())
            Else
                .Make提供票リスト(en.ソート_請求_基本.画面表示用_時間順_短期系_用具_特地加算, en.プランまたは実績.プラン, fc.Is小規模多機能版_認証済み())
            End If
            Me.m請求計算情報.予定_提供票リスト = .予定_提供票リスト

            Me.m別表_明細行と合計行リスト = Nothing '//例の件'
            ' The third argument tells Make別表リスト whether a provision slip is being built.
            w予定_別表明細行と合計行リスト = .Make別表リスト(en.プランまたは実績.プラン, wPrint別表_単位数クリア, (i利用票または提供票 = en.利用票または提供票.提供票))
            ' The default flag keeps staff-treatment add-on rows and drops only regional add-on
            ' detail rows.
            w予定_別表明細行と合計行リスト = trim特地加算_明細行(w予定_別表明細行と合計行リスト) '自費分=特地加算をのぞく'
            .予定_別表リスト = w予定_別表明細行と合計行リスト

            For Each wDB As c月間DB_データ In Me.m請求計算情報.DB月間実績_リスト
                If is保険外サービスを印刷しない AndAlso fc.ToInt(wDB.対象_サービス種類, False) = 99 Then
                Else
                    If mAdo_Welnolio.Is医療訪問看護_サービスコード(wDB.対象_サービスコード) Then
                        '-------------------
                    Else
                        .Makeサービス種類別スケジュール_リスト追加(Me.m請求計算情報.DB月単位情報_実績, wDB, en.プランまたは実績.実績)
                    End If
                End If
            Next

            wPrint別表_単位数クリア = False
            ' Same rule as for the plan: unit lists are initialised only for the side that was
            ' requested.
            If en.プランまたは実績.実績 <> isプランまたは実績 Then
                wPrint別表_単位数クリア = True
            Else
                .Makeサービス種類別単位数リスト初期化(Me.m請求計算情報.DB月間実績_リスト, Me.m請求計算情報.DB月単位情報_実績, Me.m請求計算情報.DB単位数管理実績_リスト)
            End If

            .Make提供票リスト(en.ソート_請求_基本.印刷用_事業所別_時間順_短期系_用具_特地加算, en.プランまたは実績.実績, fc.Is小規模多機能版_認証済み())

            '----特地加算行や中山間地域行である
            '-------------

            Me.m請求計算情報.実績_提供票リスト = .実績_提供票リスト

            w実績_別表明細行と合計行リスト = .Make別表リスト(en.プランまたは実績.実績, wPrint別表_単位数クリア, (i利用票または提供票 = en.利用票または提供票.提供票))
            w実績_別表明細行と合計行リスト = trim特地加算_明細行(w実績_別表明細行と合計行リスト) '自費分=特地加算をのぞく'
            .実績_別表リスト = w実績_別表明細行と合計行リスト


            '//*****************************************************************************
            .提供票データリスト_マージ()
            Dim wIsMerge As Boolean = True
            Dim wMargeList As New List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行)
            For idx As Integer = 0 To .表示印刷用_提供票リスト.Count - 1
                Dim w1 As c請求_利用者情報.提供票_予定と実績_マージ後の１行 = .表示印刷用_提供票リスト(idx)
                Dim wIs特地加算行 As Boolean = False
                Dim wIs事業所 As Boolean = False
                If w1.予定_提供票.Is特地加算行や中山間地域行 OrElse w1.予定_提供票.Is介護職員処遇改善加算行 Then wIs特地加算行 = True
                ' A row counts as belonging to an office when it has a service code or is service
                ' kind 99, and its FK_事業所 is not empty. The actual side is checked only in actual
                ' mode.
                If "" <> w1.予定_提供票.サービスコード OrElse 99 = fc.ToInt(w1.予定_提供票.サービス種類, False) Then
                    If "" <> w1.予定_提供票.FK_事業所 Then wIs事業所 = True
                End If

                If en.プランまたは実績.実績 = isプランまたは実績 Then
                    If w1.実績_提供票.Is特地加算行や中山間地域行 OrElse w1.実績_提供票.Is介護職員処遇改善加算行 Then wIs特地加算行 = True
                    If "" <> w1.実績_提供票.サービスコード OrElse 99 = fc.ToInt(w1.実績_提供票.サービス種類, False) Then
                        If "" <> w1.実績_提供票.FK_事業所 Then wIs事業所 = True
                    End If
                End If

                If wIsMerge Then
                ElseIf wIs特地加算行 Then
                    Continue For
                End If

                ' Rows with no office on the sides checked are dropped from the display list.
                If wIs事業所 Then
                    Dim w As New c請求_利用者情報.提供票_予定と実績_マージ後の１行
                    w.予定_提供票 = w1.予定_提供票
                    If en.プランまたは実績.実績 = isプランまたは実績 Then
                        w.実績_提供票 = w1.実績_提供票
                    Else
                        ' In plan mode the actual side is replaced by an empty row that carries
                        ' only the plan's service kind, so no actual values reach the display
                        ' list.
                        w.実績_提供票 = New c請求_基本("", "", "", "", "", "", "", "", "", "", "", "", 0, "", False, False, False, "", False, "", False, False, "", w1.予定_提供票.サービス種類)
                    End If
                    wMargeList.Add(w)
                End If
            Next
            If wIsMerge Then
                Dim wList2 As New List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行)
                For Each w In wMargeList
                    ' The add-on test is made on the entry returned by w(False).
                    Dim w予定_特地加算行の可能性 As c請求_基本 = w(False)
                    If w予定_特地加算行の可能性.Is特地加算行か介護職員処遇改善加算行 OrElse
                    w予定_特地加算行の可能性.Is特地加算行や中山間地域行 Then
                        wList2.Add(w)
                    End If
                Next

                ' Removes the first entry equal to each collected add-on row, leaving only
                ' ordinary rows to search against.
                For Each w In wList2
                    For Each ww In wMargeList
                        If ww.Equals(w) Then
                            wMargeList.Remove(ww)
                            Exit For
                        End If
                    Next
                Next

                ' Each add-on row is put back directly after the last remaining row with the same
                ' service kind and office, found by scanning from the end. Example: rows A(11, X),
                ' B(11, X), C(13, Y) with an add-on for (11, X) give A, B, add-on, C. An add-on
                ' with no matching row is not put back.
                For Each w特地加算行 In wList2
                    Dim w予定_対象行 As c請求_基本 = w特地加算行(False)
                    Dim wCFor As New cFor(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行)(wMargeList,
                            cFor(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行).en処理順.最後から)
                    For Each w対象行 As c請求_利用者情報.提供票_予定と実績_マージ後の１行 In wCFor
                        Dim w予定_比較対象行 As c請求_基本 = w対象行(False)
                        If w予定_比較対象行.intサービス種類 = w予定_対象行.intサービス種類 AndAlso
                            w予定_比較対象行.FK_事業所 = w予定_対象行.FK_事業所 Then
                            ' Exit For follows the insert, so the scan never continues over the
                            ' changed list.
                            wMargeList.Insert(wCFor._pInt処理中Index + 1, w特地加算行)
                            Exit For
                        End If
                    Next
                Next
                '*************************************
                '***********************
                wMargeList = .f_do市町村加算行スリム化や通所利用減算行や初期加算行の移動(isプランまたは実績 = en.プランまたは実績.実績, wMargeList)
            End If
            .表示印刷用_提供票リスト = wMargeList
        End With

    End Sub

#Region "    印刷用を準備    "
    ''' <summary>
    ''' Places one merged row into a list of groups; rows are compared through their (False) entry.
    ''' Welfare-equipment rows join the group with the same service kind and office, ordered by a
    ''' composite key. Other rows join the first group whose head gives the same match string. A row
    ''' with no matching group starts a new group at the end.
    ''' </summary>
    Private Shared Sub s_add印刷提供票データ_リスト(io元リストOfリスト As List(Of List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行)),
                                          ByVal iデータ As c請求_利用者情報.提供票_予定と実績_マージ後の１行,
                                                    Optional ByVal is限度対象外行は一番最後に並べる As Boolean = False
                                                   )
        Dim msg As String
        Dim wIsAdded As Boolean = False
        If iデータ(False).Is福祉用具 Then
            For Each wリスト In io元リストOfリスト
                If wリスト(0)(False).intサービス種類 = iデータ(False).intサービス種類 AndAlso
                wリスト(0)(False).FK_事業所 = iデータ(False).FK_事業所 Then
                    Dim wCFor As New cFor(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行)(wリスト,
                                                            cFor(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行).en処理順.先頭から)
                    For Each w1Row In wCFor
                        Dim s_w1Row As String = ""
                        ' The key is start date, end date, the service code rotated so its first
                        ' two characters go last, product code and unit price, joined by
                        ' underscores. Example: code ABCDEF becomes CDEFAB, so rows sort on the
                        ' code's tail before its first two characters.
                        s_w1Row &= fc.d日付関係.西暦YMD(iデータ(False).サービス開始_日時)
                        s_w1Row &= "_"
                        s_w1Row &= fc.d日付関係.西暦YMD(iデータ(False).サービス終了_日時)
                        s_w1Row &= "_"
                        s_w1Row &= Mid(iデータ(False).サービスコード, 3) & Mid(iデータ(False).サービスコード, 1, 2)
                        s_w1Row &= "_"
                        s_w1Row &= iデータ(False).福祉用具用_商品コード
                        s_w1Row &= "_"
                        s_w1Row &= (iデータ(False).福祉用具用_単価)

                        Dim s_w2Row As String = ""
                        s_w2Row &= fc.d日付関係.西暦YMD(w1Row(False).サービス開始_日時)
                        s_w2Row &= "_"
                        s_w2Row &= fc.d日付関係.西暦YMD(w1Row(False).サービス終了_日時)
                        s_w2Row &= "_"
                        s_w2Row &= Mid(w1Row(False).サービスコード, 3) & Mid(w1Row(False).サービスコード, 1, 2)
                        s_w2Row &= "_"
                        s_w2Row &= w1Row(False).福祉用具用_商品コード
                        s_w2Row &= "_"
                        s_w2Row &= (w1Row(False).福祉用具用_単価)

                        ' The row goes before the first group member whose key is not smaller.
                        ' Against a regional add-on row it goes after it, unless the new row is
                        ' itself such a row; then it goes before.
                        If s_w1Row <= s_w2Row Then
                            If w1Row(False).Is特地加算行や中山間地域行 Then
                                If iデータ(False).Is特地加算行や中山間地域行 Then
                                    wリスト.Insert(wCFor._pInt処理中Index, iデータ)
                                    '-------------
                                Else
                                    wリスト.Insert(wCFor._pInt処理中Index + 1, iデータ)
                                End If
                            Else
                                wリスト.Insert(wCFor._pInt処理中Index, iデータ)
                            End If
                            Exit Sub '処理終了'
                        End If
                    Next
                    ' No member had a key at least as large, so the row goes last in its group.
                    wリスト.Add(iデータ)
                    Exit Sub

                End If
            Next
            '//見つからなかった。'
            Dim wIO_Row As New List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行)
            wIO_Row.Add(iデータ)
            io元リストOfリスト.Add(wIO_Row)
            Exit Sub
        End If


        '-------------------------------------------------
        msg = Nothing & iデータ(False).intサービス種類 & "_" & iデータ(False).FK_事業所
        '//-------------------'
        Dim s開始終了時刻 As String
        s開始終了時刻 = "" & "_"
        s開始終了時刻 &= fc.d日付関係.時間HM(iデータ(False).サービス開始_日時, False) & "_"
        s開始終了時刻 &= fc.d日付関係.時間HM(iデータ(False).サービス終了_日時, False)

        Dim str限度基準対象外情報 As String
        str限度基準対象外情報 = "0"
        If iデータ(False).Is地域密着型_7X_初期加算行 Then
            str限度基準対象外情報 = "5"
        ElseIf iデータ(False).Is地域密着型_7X_減算独立行 Then
            str限度基準対象外情報 = "7"
        End If
        Dim msg2 As String
        For Each wリスト In io元リストOfリスト
            wIsAdded = False
            msg2 = Nothing & wリスト(0)(False).intサービス種類 & "_" & wリスト(0)(False).FK_事業所
            Dim s2開始終了時刻 As String
            s2開始終了時刻 = "" & "_"
            s2開始終了時刻 &= fc.d日付関係.時間HM(wリスト(0)(False).サービス開始_日時, False) & "_"
            s2開始終了時刻 &= fc.d日付関係.時間HM(wリスト(0)(False).サービス終了_日時, False)

            Dim s2限度基準対象外情報 As String
            s2限度基準対象外情報 = "0"
            If wリスト(0)(False).Is地域密着型_7X_初期加算行 Then
                s2限度基準対象外情報 = "5"
            ElseIf wリスト(0)(False).Is地域密着型_7X_減算独立行 Then
                s2限度基準対象外情報 = "7"
            End If
            Dim wスケジュール_単位数 As en.スケジュール_算定単位

            wスケジュール_単位数 = iデータ(False).算定単位
            If iデータ(False).Is市町村独自加算行 Then
                If (InStr(iデータ(False).サービス名称, "日割")) Then
                    wスケジュール_単位数 = en.スケジュール_算定単位.月1回限度
                End If
            End If

            Dim checkString1 As String = msg
            Dim checkString2 As String = msg2
            ' A limit-exempt row borrows the group head's times and tag, so it matches the first
            ' group with the same kind and office whatever its own times are. Other rows must
            ' match the head's times and tag exactly.
            If iデータ(False).Is限度基準対象外_データ Then
                '//同一判定には'
                checkString1 &= s2開始終了時刻 & s2限度基準対象外情報
            Else
                checkString1 &= s開始終了時刻 & str限度基準対象外情報
            End If

            ' The group side always uses its head row's times and tag.
            If wリスト(0)(False).Is限度基準対象外_データ Then
                checkString2 &= s2開始終了時刻 & s2限度基準対象外情報
            Else
                checkString2 &= s2開始終了時刻 & s2限度基準対象外情報
                '*************
            End If

            If checkString1 = checkString2 Then
                wIsAdded = True
                Dim w限度基準対象外情報がある事業所であるか As Boolean = False
                Dim wCFor As New cFor(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行)(wリスト,
                                                        cFor(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行).en処理順.先頭から)
                ' Within the matched group the scan runs from the front. A non-exempt row goes
                ' before the first exempt row, and any row goes before the first staff-treatment
                ' or regional add-on row. A staff-treatment add-on row stops the scan at once and
                ' is therefore appended.
                For Each w1Row In wCFor

                    If iデータ(False).Is限度基準対象外_データ = False AndAlso
                     w1Row(False).Is限度基準対象外_データ Then
                        w限度基準対象外情報がある事業所であるか = True
                        wリスト.Insert(wCFor._pInt処理中Index, iデータ)
                        Exit For
                    End If

                    If iデータ(False).Is介護職員処遇改善加算行 Then
                        Exit For '//処理終了'
                    ElseIf w1Row(False).Is介護職員処遇改善加算行 Then
                        w限度基準対象外情報がある事業所であるか = True
                        wリスト.Insert(wCFor._pInt処理中Index, iデータ)
                        Exit For '//処理終了'

                    ElseIf w1Row(False).Is特地加算行や中山間地域行 Then
                        w限度基準対象外情報がある事業所であるか = True
                        wリスト.Insert(wCFor._pInt処理中Index, iデータ)
                        Exit For '//処理終了'

                    End If
                Next
                ' No insertion point was found, so the row is appended to its group.
                If w限度基準対象外情報がある事業所であるか = False Then
                    wリスト.Add(iデータ)
                End If
                Exit Sub

            End If
        Next
        '//見つかわない'
        Dim wIO_Row2 As New List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行)
        wIO_Row2.Add(iデータ)
        io元リストOfリスト.Add(wIO_Row2)

    End Sub

    ''' <summary>
    ''' Groups the rows with s_add印刷提供票データ_リスト, flattens the groups, then pulls out the limit-exempt
    ''' rows that are not welfare equipment. With the flag set they are appended at the very end.
    ''' Otherwise each goes directly after the last ordinary row with the same service kind and
    ''' office, or at the end if there is none. Example: A(11, X), B(13, Y) and exempt E(11, X) give
    ''' A, E, B.
    ''' </summary>
    Public Shared Function f_sort表示印刷用_提供用リスト_限度対象外行を考慮(ByVal i印刷データ_リスト As List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行),
                                             Optional ByVal is限度対象外行は一番最後に並べる As Boolean = False
                                            ) As List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行)

        '-----------------------'
        Dim io元リストOfリスト As New List(Of List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行))
        For Each w1 As c請求_利用者情報.提供票_予定と実績_マージ後の１行 In i印刷データ_リスト
            ' The optional flag is not passed on, so grouping always uses the helper's default.
            s_add印刷提供票データ_リスト(io元リストOfリスト, w1)
        Next

        Dim w限度通常行 As New List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行)
        Dim w限度対象外行 As New List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行)

        For Each wリスト In io元リストOfリスト
            For Each wData In wリスト
                ' Welfare-equipment rows always stay with the ordinary rows, even when
                ' limit-exempt.
                If wData(False).Is福祉用具 = False AndAlso
                      wData(False).Is限度基準対象外_データ Then
                    w限度対象外行.Add(wData)
                Else
                    w限度通常行.Add(wData)
                End If
            Next
        Next

        If 0 < w限度対象外行.Count Then

            If is限度対象外行は一番最後に並べる Then
                For Each w In w限度対象外行
                    w限度通常行.Add(w)
                Next
            Else

                For Each wデータ As c請求_利用者情報.提供票_予定と実績_マージ後の１行 In w限度対象外行
                    Dim wInsert済み As Boolean = False
                    Dim wCFor As New cFor(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行)(w限度通常行,
                                                                cFor(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行).en処理順.最後から)
                    ' The scan runs from the end, so an exempt row lands after the last ordinary
                    ' row of its kind and office. Exempt rows of the same group keep their
                    ' relative order because each is inserted after the rows already placed.
                    For Each wData1 As c請求_利用者情報.提供票_予定と実績_マージ後の１行 In wCFor
                        If wData1(False).intサービス種類 = wデータ(False).intサービス種類 AndAlso
                            wData1(False).FK_事業所 = wデータ(False).FK_事業所 Then

                            w限度通常行.Insert(wCFor._pInt処理中Index + 1, wデータ)
                            wInsert済み = True
                            Exit For
                        End If
                    Next
                    If wInsert済み = False Then w限度通常行.Add(wデータ)
                Next
            End If
        End If

        ' An empty input gives an empty list; the input list itself is not modified.
        Return w限度通常行
    End Function
#End Region

End Class
