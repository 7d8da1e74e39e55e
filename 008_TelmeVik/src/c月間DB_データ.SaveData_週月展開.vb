' Handles three jobs for monthly schedule rows: finding time overlaps in a list of rows, writing
' one row's public fields into a database helper, and expanding one weekly schedule row into
' monthly rows for a billing month. Do週月展開 builds one template row from the weekly row. It then
' walks each day of the billing month, filters by weekday and care level, and fills in dates and a
' service code. Each kept day is cloned from the template into the result list. The template's key
' is cleared after each clone, so every produced row gets its own key.
Option Strict Off
Option Explicit On
Partial Public Class c月間DB_データ
    Implements I介護スケジュール_初回加算, IComparable '_v620

    ''' <summary>
    ''' Compares every eligible row with every other eligible row and returns True at the first pair
    ''' whose effective time ranges overlap, putting that pair in the two ByRef outputs; both
    ''' outputs are Nothing when False is returned. Each pair is visited in both orders, so which
    ''' row lands in the first output depends on list order. Rows are matched to themselves by 更新キー,
    ''' so two distinct rows with the same 更新キー are never compared. An empty list returns False.
    ''' </summary>
    Public Shared Function Is期間の重複チェック(ByRef i月間DB_リスト As List(Of c月間DB_データ), ByRef o重複1_スケジュール As c月間DB_データ, ByRef o重複2_スケジュール As c月間DB_データ, Optional ByVal iIs小規模_宿泊_初期加算チェック As Boolean = False) As Boolean

        Debug.Print("期間の重複チェックでは、他の期間ものもチェックから除外すべき？")

        Dim s As DateTime
        Dim e As DateTime
        Dim ss As DateTime
        Dim ee As DateTime

        o重複1_スケジュール = Nothing
        o重複2_スケジュール = Nothing

        For Each m As c月間DB_データ In i月間DB_リスト
            ' Welfare equipment and night-visit base rows never take part, as either the outer or
            ' the inner row.
            If m.Is福祉用具 Then Continue For
            If m.Is夜間訪問_基本 Then Continue For
            ' Unless the optional flag is set, initial-addition 7X rows and small-scale overnight
            ' rows are dropped as the outer row; with the flag on they stay, but the inner filter
            ' still lets them meet only their own kind.
            If (iIs小規模_宿泊_初期加算チェック = False) And (m.Is地域密着型_7X_初期加算行 OrElse m.Is小規模多機能_宿泊スケジュール) Then Continue For
            '--★　'2011/06/07
            If 99 = ToInt(m.対象_サービス種類, False) AndAlso "2" <> Mid(m.対象_99_時間重複チェック, 1, 1) Then Continue For
            '--------------------------------------------------------------------------
            '-- サービス外として登録されたものは、時間重複チェックの対象外となります↓.
            '--------------------------------------------------------------------------
            ss = m.サービス開始日時
            ee = m.サービス終了日時
            ' For a period schedule the outer range is trimmed to the whole inner days: start
            ' moves to midnight of the day after the start date, and end to 23:59:59 of the day
            ' before the end date. Example: 3rd 10:00 to 6th 15:00 gives 4th 00:00 to 5th
            ' 23:59:59, so only the middle days count.
            If m.Is期間あり_スケジュール = True Then
                ss = DateSerial(d日付関係.西暦Y_Int(m.サービス開始日時), d日付関係.西暦M_Int(m.サービス開始日時), d日付関係.日付D_Int(m.サービス開始日時) + 1)
                ee = CDate(DateSerial(d日付関係.西暦Y_Int(m.サービス終了日時), d日付関係.西暦M_Int(m.サービス終了日時), d日付関係.日付D_Int(m.サービス終了日時) - 1) & " 23:59:59")
                ' When the period touches only one or two dates the trimmed range is inverted (3rd
                ' to 4th gives 4th 00:00 to 3rd 23:59:59), so it collapses to the single instant
                ' at the original start.
                If ss > ee Then
                    ss = m.サービス開始日時
                    ee = ss
                End If
            End If
            ' Hospital boarding rows are treated as lasting five minutes from their start,
            ' whatever end time they carry.
            If m.Is通院乗降 = True Then
                ee = DateAdd(Microsoft.VisualBasic.DateInterval.Minute, 5, ss)
            End If
            ' Initial-addition 7X rows use whole days from start-date midnight to end-date
            ' 23:59:59, replacing any period trimming above.
            If m.Is地域密着型_7X_初期加算行 = True Then
                ss = DateSerial(d日付関係.西暦Y_Int(m.サービス開始日時), d日付関係.西暦M_Int(m.サービス開始日時), d日付関係.日付D_Int(m.サービス開始日時))
                ee = CDate(DateSerial(d日付関係.西暦Y_Int(m.サービス終了日時), d日付関係.西暦M_Int(m.サービス終了日時), d日付関係.日付D_Int(m.サービス終了日時)) & " 23:59:59")
            End If
            For Each m2 As c月間DB_データ In i月間DB_リスト
                If m.更新キー = m2.更新キー Then Continue For '-- 自分は除く
                If m2.Is福祉用具 Then Continue For
                If m2.Is夜間訪問_基本 Then Continue For
                ' Pair rule: two initial-addition 7X rows (only when the flag is on) or two
                ' overnight rows are compared; any other pair with at least one of those kinds is
                ' skipped, so they never clash with ordinary visits.
                If ((iIs小規模_宿泊_初期加算チェック = True) And (m.Is地域密着型_7X_初期加算行 And m2.Is地域密着型_7X_初期加算行)) _
                OrElse (m.Is小規模多機能_宿泊スケジュール And m2.Is小規模多機能_宿泊スケジュール) Then
                    '-- 同じ種類どうしはチェックする
                ElseIf m.Is地域密着型_7X_初期加算行 OrElse m.Is小規模多機能_宿泊スケジュール OrElse m2.Is地域密着型_7X_初期加算行 OrElse m2.Is小規模多機能_宿泊スケジュール Then
                    Continue For '-- 小規模多機能 → 地域密着型　を 除外-- 2012/11
                End If
                ' Non-insurance type 99 rows take part only when the first character of their
                ' overlap setting is "2".
                If 99 = ToInt(m2.対象_サービス種類, False) AndAlso "2" <> Mid(m2.対象_99_時間重複チェック, 1, 1) Then Continue For

                '--------------------------------------------------------------------------
                '-- サービス外として登録されたものは、時間重複チェックの対象外となります↓.
                '--------------------------------------------------------------------------
                s = m2.サービス開始日時
                e = m2.サービス終了日時
                ' Unlike the outer row, the inner period range is not trimmed: it covers full days
                ' from start-date midnight to end-date 23:59:59. With the earlier example, 3rd
                ' 10:00 to 6th 15:00 becomes 3rd 00:00 to 6th 23:59:59.
                If m2.Is期間あり_スケジュール = True Then
                    s = DateSerial(d日付関係.西暦Y_Int(m2.サービス開始日時), d日付関係.西暦M_Int(m2.サービス開始日時), d日付関係.日付D_Int(m2.サービス開始日時))
                    e = CDate(DateSerial(d日付関係.西暦Y_Int(m2.サービス終了日時), d日付関係.西暦M_Int(m2.サービス終了日時), d日付関係.日付D_Int(m2.サービス終了日時)) & " 23:59:59")
                    ' An end date earlier than the start date would invert the range, so it
                    ' collapses to the start instant.
                    If s > e Then
                        s = m2.サービス開始日時
                        e = s
                    End If
                End If
                If m2.Is通院乗降 = True Then
                    e = DateAdd(Microsoft.VisualBasic.DateInterval.Minute, 5, s)
                End If
                If m2.Is地域密着型_7X_初期加算行 = True Then
                    s = DateSerial(d日付関係.西暦Y_Int(m2.サービス開始日時), d日付関係.西暦M_Int(m2.サービス開始日時), d日付関係.日付D_Int(m2.サービス開始日時))
                    e = CDate(DateSerial(d日付関係.西暦Y_Int(m2.サービス終了日時), d日付関係.西暦M_Int(m2.サービス終了日時), d日付関係.日付D_Int(m2.サービス終了日時)) & " 23:59:59")
                End If
                '-- ss  -- ee
                '--   s -- e　　→　この形はＯＫ それ以外
                If (s <= ss) And (ss < e) Then
                    '-- OK 
                ElseIf (s < ee) And (ee <= e) Then
                    '-- ＯＫ
                ElseIf (ss <= s) And (s < ee) Then
                    '-- ＯＫ

                Else
                    ' None of the three tests held, so the ranges are disjoint or only touch.
                    ' Together the tests give a half-open overlap: m 10:00-11:00 against m2
                    ' 10:30-11:30 passes the second test (10:30 < 11:00 <= 11:30), while m
                    ' 10:00-11:00 against m2 11:00-12:00 fails all three because an end equal to a
                    ' start does not count.
                    Continue For
                End If

                ' The first overlapping pair found ends the search; later pairs are not reported.
                o重複1_スケジュール = m
                o重複2_スケジュール = m2
                Return True
            Next
        Next
        ' Reached only when no eligible pair overlaps; both outputs stay Nothing.
        Return False '-- ここまで

    End Function
    ''' <summary>
    ''' Writes this row into adoObj column by column, then sets the key columns whose names depend
    ''' on whether type is plan or result. FK_利用者 and FK_XXメイン must be set first; the asserts flag
    ''' an empty value.
    ''' </summary>
    Public Sub SaveData_Ado(adoObj As cAdo, type As en.プランまたは実績)

        _Assert(FK_利用者 <> "", "FK_利用者が未設定")
        _Assert(FK_XXメイン <> "", "FK_XXメインが未設定")
        Dim r As cCashRiyosya

        r = mCashManager.Get利用者情報(FK_利用者)
        ' A missing key is built from the main key, the first eight characters of the user's simei
        ' and the first six characters of a new GUID string. Keys for the same user and main
        ' record therefore differ only by that random hex tail.
        If PK_XX居宅月間 = "" Then PK_XX居宅月間 = FK_XXメイン & "_" & Mid(r.simei, 1, 8) & "_" & Mid(System.Guid.NewGuid.ToString, 1, 6)

        ' Converts the numeric service type into its numbered display name with ":" replaced by
        ' ".", and stores it back on this object, so the row's in-memory value changes as a side
        ' effect of saving.
        Me.対象_サービス種類 = Replace(c請求_基本.Getサービス種類名称(ToInt(Me.対象_サービス種類, False), en.Getサービス種類名称_オプション.番号つき), ":", ".") '-- ★ 2011/08

        Dim tp As Type = Me.GetType
        Dim f As System.Reflection.FieldInfo
        Dim colName As String

        ' The reflected public field list is loaded from the class pool only while the cached
        ' array is empty, then reused for later saves.
        If UBound(mPublicFieldList) < 0 Then mPublicFieldList = mClassPool.GetClassPool(tp)
        For Each f In mPublicFieldList
            With f
                ' Each field name is converted to its column name. Matching is by the field type's
                ' short name, so only String, Int32 and DateTime fields are written and any other
                ' type is skipped.
                colName = cデータ_基本.Convertフィールド名(en.フィールド名_変換モード.VB文字から特殊文字へ変換, .Name)
                If .FieldType.Name = GetType(String).Name Then
                    adoObj.SetString(colName, CStr(.GetValue(Me)))
                ElseIf .FieldType.Name = GetType(Int32).Name Then
                    adoObj.SetInt(colName, CInt(.GetValue(Me)))
                ElseIf .FieldType.Name = GetType(DateTime).Name Then
                    adoObj.SetDate(colName, CDate(.GetValue(Me)))
                End If
            End With
        Next

        '-- ↓ 暫定的 --
        If type = en.プランまたは実績.プラン Then
            ' The same key and main values are written under plan or result column names depending
            ' on type, on top of whatever the field loop already wrote.
            adoObj.SetString("PK_プラン_居宅月間", Me.PK_XX居宅月間)
            adoObj.SetString("FK_プラン_メイン", Me.FK_XXメイン)
        Else
            adoObj.SetString("PK_実績_居宅月間", Me.PK_XX居宅月間)
            adoObj.SetString("FK_実績_メイン", Me.FK_XXメイン)
        End If

        ' Stamped after the field copy, so this timestamp cannot change the values already handed
        ' to adoObj in this call.
        mレコード更新情報 = d日付関係.西暦YMDHMS(d日付関係.当日())

    End Sub


    ''' <summary>
    ''' Expands one weekly row into a list of monthly rows, one per date of the billing month that
    ''' falls on the weekly row's weekday and passes the care-level filter. For certain service
    ''' types it also writes daily-proration start and end days into the user's monthly plan
    ''' information. Returns an empty list when no date qualifies.
    ''' </summary>
    Public Shared Function Do週月展開(ByVal i元となる週間_データ As c週間DB_データ, ByVal i請求_利用者情報 As c請求_利用者情報) As List(Of c月間DB_データ)
        Dim w As New List(Of c月間DB_データ)
        ' A single template is reused for every day and each output row is cloned from it, so a
        ' value set on one day carries into later days unless it is assigned again.
        Dim m月間 As New c月間DB_データ
        Dim m月間2 As c月間DB_データ
        Dim last_day As Integer
        Dim no As Integer
        Dim yy As Integer
        Dim serviceType As Integer
        Dim 基準日 As DateTime
        Dim 日付YMD As String
        Dim 事業所 As cCashJigyosyo
        Dim j加算つき As String

        '-- 対象サービス種類ごとに分けて設定　-----------------------------------
        With m月間
            ' Fields common to all service types are copied once, before the per-type blocks.
            .FK_XXメイン = i元となる週間_データ.FK_プラン_メイン
            .FK_利用者 = i元となる週間_データ.FK_利用者
            .対象_サービス種類 = i元となる週間_データ.対象_サービス種類
            .対象_サービスコード = i元となる週間_データ.対象_サービスコード '-- ver4対応 '-- 元がたりない場合がある...サービスコード自体変更があるのでは？
            .対象_サービスコード名称 = i元となる週間_データ.対象_サービスコード名称 '-- ver4対応

            ' Billing year-month as an integer, passed to the facility lookups that pick provider
            ' settings for the code routines.
            yy = d日付関係.西暦YM_Int(i請求_利用者情報.請求年月_月初)

            ' The facility record looked up from this key is used only when choosing service codes
            ' for types 11, 61, 15, 16, 66, 72 and 74.
            .FK_サービス事業所 = i元となる週間_データ.FK_サービス事業所
            '-- ここは、サービス開始時にスケジュール優先にぶっこむ？のでは？
            事業所 = mCashManager.Get_サービス事業所情報_PK_Key(.FK_サービス事業所)

            .対象_XX_介護職員処遇改善加算 = i元となる週間_データ.対象_XX_介護職員処遇改善加算
            .対象_XX_通所_送迎減算 = i元となる週間_データ.対象_XX_通所_送迎減算
            .対象_XX_サービス提供体制強化加算 = i元となる週間_データ.対象_XX_サービス提供体制強化加算
            .対象_XX_若年性認知症利用者受入加算 = i元となる週間_データ.対象_XX_若年性認知症利用者受入加算
            .対象_XX_中山間地域事業所加算 = i元となる週間_データ.対象_XX_中山間地域事業所加算
            .対象_XX_中山間地域利用者加算 = i元となる週間_データ.対象_XX_中山間地域利用者加算


            ' The service type number selects which type-specific fields are copied below; a type
            ' matched by no block keeps only the common fields.
            serviceType = ToInt(i元となる週間_データ.対象_サービス種類, False)
            '-----------------------↓↓　訪問介護　　11 ↓↓------------------------------------------------
            If 11 = serviceType Then
                .対象_11_介護内容区分 = i元となる週間_データ.対象_11_介護内容区分
                .対象_11_生活機能向上連携加算 = i元となる週間_データ.対象_11_生活機能向上連携加算 '-- ver4対応追加
                .対象_11_実サービス時間数 = i元となる週間_データ.対象_11_実サービス時間数
            End If

            '-----------------------↓↓　訪問看護　White:13 ↓↓訪問リハ　　63　↓------------------------------------------------
            If 13 = serviceType OrElse 63 = serviceType Then
                .対象_13_資格者区分 = i元となる週間_データ.対象_13_資格者区分
                .対象_13_資格者区分2 = CType(i元となる週間_データ, c週間DB_データ).対象_13_資格者区分2
                .対象_13_月１回_特別管理 = i元となる週間_データ.対象_13_月１回_特別管理
                .対象_13_区分_特別管理 = i元となる週間_データ.対象_13_区分_特別管理

                .対象_63_月１回_特別管理 = i元となる週間_データ.対象_63_月１回_特別管理
                .対象_63_区分_特別管理 = i元となる週間_データ.対象_63_区分_特別管理

                .対象_13_夜朝_深夜加算 = i元となる週間_データ.対象_13_夜朝_深夜加算
                .対象_13_強制でリハビリ2超 = i元となる週間_データ.対象_13_強制でリハビリ2超
            End If

            '-----------------------↓↓　短期入所生活介護　　14　↓------------------------------------------------
            If 14 = serviceType Then
                .対象_14_短期集中 = i元となる週間_データ.対象_14_短期集中
            End If
            '-----------------------↓↓　通所介護　　15　↓------------------------------------------------
            If 15 = serviceType Then
                .対象_通所_入浴 = i元となる週間_データ.対象_通所_入浴
                .対象_15_機能訓練 = i元となる週間_データ.対象_15_機能訓練

                .対象_通所_栄養改善サービス = i元となる週間_データ.対象_通所_栄養改善サービス
                .対象_通所_口腔機能向上 = i元となる週間_データ.対象_通所_口腔機能向上
            End If
            '-----------------------↓↓　通命・通特　　72・74　↓------------------------------------------------
            If 72 = serviceType OrElse 74 = serviceType Then
                ' Types 72 and 74 copy the same four day-service fields as type 15.
                .対象_通所_入浴 = i元となる週間_データ.対象_通所_入浴
                .対象_15_機能訓練 = i元となる週間_データ.対象_15_機能訓練
                .対象_通所_栄養改善サービス = i元となる週間_データ.対象_通所_栄養改善サービス
                .対象_通所_口腔機能向上 = i元となる週間_データ.対象_通所_口腔機能向上

            End If
            '-----------------------↓↓　通所リハビリテーション　　16　↓------------------------------------------------
            If 16 = serviceType Then
                .対象_通所_入浴 = i元となる週間_データ.対象_通所_入浴
                .対象_通所_栄養改善サービス = i元となる週間_データ.対象_通所_栄養改善サービス
                .対象_通所_口腔機能向上 = i元となる週間_データ.対象_通所_口腔機能向上


                .対象_16_リハビリマネジメント = i元となる週間_データ.対象_16_リハビリマネジメント
                .対象_16_個別リハ = i元となる週間_データ.対象_16_個別リハ
                .対象_16_短期集中リハ = i元となる週間_データ.対象_16_短期集中リハ
                .対象_16_認知症短期集中 = i元となる週間_データ.対象_16_認知症短期集中リハ
                .対象_16_療法士体制強化 = i元となる週間_データ.対象_16_療法士体制強化

                .対象_16_重度療養管理加算 = i元となる週間_データ.対象_16_重度療養管理加算 'ver2.5.1.1追加
                .対象_16_重度療養加算_摘要_利用者の状態 = i元となる週間_データ.対象_16_重度療養加算_摘要_利用者の状態

            End If
            '-----------------------↓↓　予防介護　　61　　　　(↓以降は共通)　------------------------------------------------
            If 61 = serviceType Then
                .対象_61_予防訪問介護_介護費区分 = i元となる週間_データ.対象_61_予防訪問介護_介護費区分
                .対象_11_生活機能向上連携加算 = i元となる週間_データ.対象_11_生活機能向上連携加算 '-- ver4 追加
            End If
            '-----------------------↓↓　　　　64 集中
            If 64 = serviceType Then
                .対象_64_集中リハビリ = i元となる週間_データ.対象_64_集中リハビリ
            End If

            '-----------------------↓↓　予防通所　　65 66　 7X　　------------------------------------------------------------------------
            If 65 = serviceType OrElse 66 = serviceType Then
                '-----------------------↓↓　予防通所　　65 66　　　(↓以降は共通)　------------------------------------------------
                .対象_6X_運動器機能 = i元となる週間_データ.対象_6X_運動器機能
                .対象_6X_栄養改善 = i元となる週間_データ.対象_6X_栄養改善
                .対象_6X_口腔機能向上 = i元となる週間_データ.対象_6X_口腔機能向上
                .対象_65_生活機能向上グループ活動加算 = i元となる週間_データ.対象_65_生活機能向上グループ活動加算 '2009/07/16
                .対象_6X_事業所評価 = i元となる週間_データ.対象_6X_事業所評価
                .対象_6X_選択的サービス複数実施加算 = i元となる週間_データ.対象_6X_選択的サービス複数実施加算 'ver2.5.2.1追加
            End If
            '-----------------------↓↓　地域密着型　小規模多機能　　　73 75 77　　　------------------------------------------------
            If 73 = serviceType OrElse 75 = serviceType OrElse 77 = serviceType Then

                .対象_7X_小規模多機能_サービス種別 = i元となる週間_データ.対象_7X_小規模多機能_サービス種別
                .対象_7X_小規模多機能_認知症加算 = i元となる週間_データ.対象_7X_小規模多機能_認知症加算
                .対象_7X_小規模多機能_事業開始時支援加算 = i元となる週間_データ.対象_7X_小規模多機能_事業開始時支援加算
                .対象_7X_小規模多機能_看護職員配置加算 = i元となる週間_データ.対象_7X_小規模多機能_看護職員配置加算
                .対象_7X_小規模多機能_市町村独自加算 = i元となる週間_データ.対象_7X_小規模多機能_市町村独自加算
                ' Only type 77 also copies the home-nursing special-instruction reduction; 73 and
                ' 75 skip it.
                If 77 = serviceType Then
                    .対象_77_複合型サービス_訪問看護特別指示減算 = i元となる週間_データ.対象_77_複合型サービス_訪問看護特別指示減算
                End If
            End If
            If serviceType = 71 Then
                .対象_71_夜間訪問_市町村独自加算 = i元となる週間_データ.対象_71_夜間訪問_市町村独自加算
                .対象_71_夜間訪問_２４時間通報対応加算 = i元となる週間_データ.対象_71_夜間訪問_２４時間通報対応加算
            End If
            '-----------------------↓↓　複合　96　　------------------------------------------------------------------------
            If 76 = serviceType Then
                .対象_7X_小規模多機能_サービス種別 = i元となる週間_データ.対象_7X_小規模多機能_サービス種別
                .対象_7X_小規模多機能_市町村独自加算 = i元となる週間_データ.対象_7X_小規模多機能_市町村独自加算
                .対象_7X_区分_特別管理 = i元となる週間_データ.対象_7X_区分_特別管理

                .対象_76_訪問介護看護_訪問介護看護費区分 = i元となる週間_データ.対象_76_訪問介護看護_訪問介護看護費区分
                .対象_76_訪問介護看護_資格者区分 = i元となる週間_データ.対象_76_訪問介護看護_資格者区分
                .対象_76_訪問介護看護_看護サービス = i元となる週間_データ.対象_76_訪問介護看護_看護サービス


                .対象_76_訪問介護看護_通所利用減算 = i元となる週間_データ.対象_76_訪問介護看護_通所利用減算
            End If
            '-----------------------↓↓　予防複合　97　　------------------------------------------------------------------------
            If 77 = serviceType Then
                .対象_7X_小規模多機能_市町村独自加算 = i元となる週間_データ.対象_7X_小規模多機能_市町村独自加算
            End If
            '-----------------------↓↓　保険外　99　　------------------------------------------------------------------------
            If 99 = serviceType Then
                .対象_99_情報1 = i元となる週間_データ.対象_99_情報1
                .対象_99_情報2 = i元となる週間_データ.対象_99_情報2
                .対象_99_情報3 = i元となる週間_データ.対象_99_情報3
                .対象_99_保険外コード = i元となる週間_データ.対象_99_保険外コード
                .対象_99_サービス単位 = i元となる週間_データ.対象_99_サービス単位
                .対象_99_時間指定区分 = i元となる週間_データ.対象_99_時間指定区分
                .対象_99_時間重複チェック = i元となる週間_データ.対象_99_時間重複チェック
                .対象_99_単価 = i元となる週間_データ.対象_99_単価
                .対象_99_保険外事業所名 = i元となる週間_データ.対象_99_保険外事業所名
            End If


            ' Stays Integer.MinValue unless the proration branch below runs; the code routines for
            ' 65, 66, 71, 73 and 75 receive it either way.
            Dim 日割1_日数 As Integer = Integer.MinValue

            ' The second argument is True only for type 71 when the second character of the
            ' template's 介護費区分 is "Ⅱ".
            If i請求_利用者情報.保険証情報(serviceType, 71 = serviceType AndAlso "Ⅱ" = Mid(.対象_71_夜間訪問_介護費区分, 2, 1)) Then

                Dim start日 As Integer = 0
                Dim end日 As Integer = 0
                ' Scans days 1 to 31 for care levels starting with "要支援". start日 is the first such
                ' day and end日 the last, and days in between are counted even if they are not 要支援.
                ' Example: 要支援 on days 10 to 31 gives 10, 31 and 22 days; days 1-5 and 20-31 give
                ' 1, 31 and 31 days. With no such day both stay 0 and the count is 1.
                For no = 1 To 31 '「end日」の日付を取得する
                    If "要支援" = Mid(i請求_利用者情報.保険証情報.要介護リスト(no), 1, 3) Then
                        If 0 = start日 Then start日 = no
                        end日 = no
                    End If
                Next
                日割1_日数 = end日 - start日 + 1

                ' The proration flag and day range are written only for types 61, 65, 66, 71, 73,
                ' 75, 76 and 77; for other types t is left unchanged.
                Dim t As c請求_月単位情報 = i請求_利用者情報.DB月単位情報_プラン
                Select Case serviceType
                    Case 61
                        t.対象_61_給付単位_日割有無 = True
                        t.対象_61_給付単位_日割1_開始日 = start日
                        t.対象_61_給付単位_日割1_終了日 = end日
                    Case 65
                        t.対象_65_給付単位_日割有無 = True
                        t.対象_65_給付単位_日割1_開始日 = start日
                        t.対象_65_給付単位_日割1_終了日 = end日
                    Case 66
                        t.対象_66_給付単位_日割有無 = True
                        t.対象_66_給付単位_日割1_開始日 = start日
                        t.対象_66_給付単位_日割1_終了日 = end日
                    Case 71
                        t.対象_71_給付単位_日割有無 = True
                        t.対象_71_給付単位_日割1_開始日 = start日
                        t.対象_71_給付単位_日割1_終了日 = end日

                        '-- 地域密着型 ----------------------------------------------
                    Case 73
                        t.対象_73_給付単位_日割有無 = True
                        t.対象_73_給付単位_日割1_開始日 = start日
                        t.対象_73_給付単位_日割1_終了日 = end日
                    Case 75
                        t.対象_75_給付単位_日割有無 = True
                        t.対象_75_給付単位_日割1_開始日 = start日
                        t.対象_75_給付単位_日割1_終了日 = end日

                        '-- 複合型 ----------------------------------------------
                    Case 77
                        t.対象_77_給付単位_日割有無 = True
                        t.対象_77_給付単位_日割1_開始日 = start日
                        t.対象_77_給付単位_日割1_終了日 = end日

                    Case 76
                        t.対象_76_給付単位_日割有無 = True
                        t.対象_76_給付単位_日割1_開始日 = start日
                        t.対象_76_給付単位_日割1_終了日 = end日
                End Select
            End If
            ' Day number of the billing month's last day, for example 30 for a 30-day month.
            last_day = d日付関係.日付D_Int(d日付関係.月末(i請求_利用者情報.請求年月_月初))

            ' Runs from the day number of the billing month's first date to the last day, giving
            ' at most one row per day.
            For no = d日付関係.日付D_Int(i請求_利用者情報.請求年月_月初) To last_day '請求月全体をループ
                基準日 = DateSerial(d日付関係.西暦Y_Int(i請求_利用者情報.請求年月_月初), d日付関係.西暦M_Int(i請求_利用者情報.請求年月_月初), no)
                日付YMD = d日付関係.西暦YMD(基準日)

                ' The weekday match compares only the first character of the weekly row's 曜日 with
                ' that of the date's weekday string.
                If Mid(i元となる週間_データ.対象_曜日, 1, 1) <> Mid(d日付関係.曜日_String(基準日), 1, 1) Then Continue For '曜日が一致しない場合 Continue

                ' Non-insurance rows take every matching weekday. Otherwise, preventive types keep
                ' only 要支援 days and all other types keep only non-要支援 days, so a month with a
                ' care-level change splits between the two kinds of schedule.
                If m月間.Is保険外_スケジュール = True Then
                    '保険外の時は、予防も要介護も関係なく・・

                Else
                    If c請求_基本.Is予防サービス種類(serviceType) = True Then
                        If "要支援" <> Mid(i請求_利用者情報.保険証情報.要介護リスト(no), 1, 3) Then
                            Continue For '-- 月間展開対象外日付
                        End If
                    Else
                        If "要支援" = Mid(i請求_利用者情報.保険証情報.要介護リスト(no), 1, 3) Then
                            Continue For ' -- 月間展開対象外日付
                        End If
                        ' -- 予防は、予防サービスの日にちのものだけを入れる
                        ' -- 要介護は、要支援のものを入れない。
                        ' -- 保険外の時は、上記の限りではない。
                    End If
                End If

                ' The date comes from the loop and the hour and minute come from the weekly row.
                .サービス開始日時 = CDate(日付YMD & " " & d日付関係.時間HM(i元となる週間_データ.サービス開始日時, False))
                ' The key is filled only when empty, which holds on the first day and after each
                ' clear at the end of the previous iteration.
                If .PK_XX居宅月間 = "" Then .PK_XX居宅月間 = m月間(i請求_利用者情報.氏名)
                .サービス終了日時 = CDate(日付YMD & " " & d日付関係.時間HM(i元となる週間_データ.サービス終了日時, False))
                ' An end time earlier than the start means the visit crosses midnight, so the end
                ' moves to the next day: 22:00 to 02:00 on the 10th becomes the 10th 22:00 to the
                ' 11th 02:00. Equal times stay a zero-length row.
                If .サービス開始日時 > .サービス終了日時 Then .サービス終了日時 = CDate(d日付関係.西暦YMD(d日付関係.翌日または前日(基準日, 1)) & " " & d日付関係.時間HM(i元となる週間_データ.サービス終了日時, False))

                ' Cleared for each day before a code routine receives it.
                j加算つき = ""
                ' Each case hands its routine the weekly settings, the day's care level and the
                ' row's times, together with the row's code name, code and j加算つき. Types without a
                ' case keep the code copied from the weekly row at the top.
                Select Case serviceType
                    Case 11
                        Ver4対応_サービスコード.Get_11_ServiceCode(基準日, i元となる週間_データ.対象_11_介護内容区分, i元となる週間_データ.対象_サービスコード名称, i元となる週間_データ.対象_11_二人訪問, i元となる週間_データ.対象_XX_夜朝_深夜加算 _
                                    , i元となる週間_データ.対象_11_事業所加算, 事業所.f_Get事象優先_事業所体制_訪問介護_サービス提供責任者体制(serviceType, yy) _
                                    , i元となる週間_データ.対象_XX_同一建物居住減算 _
                                    , .対象_サービスコード名称, .対象_サービスコード, j加算つき)
                    Case 61
                        ' The second argument is 1 when the weekly code name contains "日割",
                        ' otherwise Integer.MinValue.
                        Ver4対応_サービスコード.Get_61_ServiceCode(i元となる週間_データ.対象_61_予防訪問介護_介護費区分 _
                                    , CInt(IIf(InStr(i元となる週間_データ.対象_サービスコード名称, "日割") > 0, 1, Integer.MinValue)) _
                                    , 事業所.f_Get事象優先_事業所体制_訪問介護_サービス提供責任者体制(serviceType, yy) _
                                    , i元となる週間_データ.Is同一建物居住減算, .サービス開始日時, .サービス終了日時 _
                                    , .対象_サービスコード名称, .対象_サービスコード, j加算つき)

                    Case 15 '-- 通所介護
                        ' The daily-life-care argument is True only when that setting converts to
                        ' 2; types 16, 72 and 74 use the same test.
                        Ver4対応_サービスコード.Get_15_ServiceCode(i元となる週間_データ.対象_XX_減算指定 _
                                    , If(2 = ToInt(i元となる週間_データ.対象_通所_日常生活上の世話, False), True, False) _
                                    , i請求_利用者情報.保険証情報.要介護リスト(no), .サービス開始日時, .サービス終了日時 _
                                    , .対象_サービスコード名称, .対象_サービスコード, j加算つき _
                                    , 事業所.f_Get事象優先_事業所体制_施設区分(serviceType, yy) _
                                    , 事業所.詳細_通所介護_大規模事業所(.サービス開始日時))
                    Case 16 '-- 通所リハ
                        Ver4対応_サービスコード.Get_16_ServiceCode(i元となる週間_データ.対象_XX_減算指定 _
                                    , If(2 = ToInt(i元となる週間_データ.対象_通所_日常生活上の世話, False), True, False) _
                                    , i請求_利用者情報.保険証情報.要介護リスト(no), .サービス開始日時, .サービス終了日時 _
                                    , .対象_サービスコード名称, .対象_サービスコード, j加算つき _
                                    , 事業所.f_Get事象優先_事業所体制_施設区分(serviceType, yy), 事業所.f_Get事象優先_事業所体制_通所リハ_施設区分_病院または老健(serviceType, yy))


                    Case 65
                        Ver4対応_サービスコード.Get_65_ServiceCode(i請求_利用者情報.保険証情報.要介護リスト(no), i元となる週間_データ.対象_XX_減算指定, 日割1_日数 _
                                     , .サービス開始日時, .サービス終了日時 _
                                     , .対象_サービスコード名称, .対象_サービスコード, j加算つき)
                    Case 66
                        Ver4対応_サービスコード.Get_66_ServiceCode(i請求_利用者情報.保険証情報.要介護リスト(no), i元となる週間_データ.対象_XX_減算指定, 日割1_日数 _
                                    , .サービス開始日時, .サービス終了日時 _
                                    , .対象_サービスコード名称, .対象_サービスコード, j加算つき _
                                    , 事業所.f_Get事象優先_事業所体制_通所リハ_施設区分_病院または老健(serviceType, yy))
                    Case 71
                        Ver4対応_サービスコード.Get_71_ServiceCode(i元となる週間_データ.対象_71_夜間訪問_介護費区分 _
                                    , i元となる週間_データ.対象_71_夜間訪問_サービス区分 _
                                    , 日割1_日数, .サービス開始日時, .サービス終了日時 _
                                    , i元となる週間_データ.Is同一建物居住減算 _
                                    , .対象_サービスコード名称, .対象_サービスコード, j加算つき)

                    Case 72
                        Ver4対応_サービスコード.Get_72_ServiceCode(i元となる週間_データ.対象_XX_減算指定 _
                                    , If(2 = ToInt(i元となる週間_データ.対象_通所_日常生活上の世話, False), True, False) _
                                    , i請求_利用者情報.保険証情報.要介護リスト(no), .サービス開始日時, .サービス終了日時 _
                                    , .対象_サービスコード名称, .対象_サービスコード, j加算つき _
                                    , 事業所.f_Get事象優先_事業所体制_施設区分(serviceType, yy))
                    Case 74
                        Ver4対応_サービスコード.Get_74_ServiceCode(i元となる週間_データ.対象_XX_減算指定 _
                                    , If(2 = ToInt(i元となる週間_データ.対象_通所_日常生活上の世話, False), True, False) _
                                    , i請求_利用者情報.保険証情報.要介護リスト(no), .サービス開始日時, .サービス終了日時 _
                                    , .対象_サービスコード名称, .対象_サービスコード, j加算つき _
                                    , 事業所.f_Get事象優先_事業所体制_施設区分(serviceType, yy))
                    Case 73
                        ' The initial-addition and under-service arguments are True only when
                        ' their settings convert to 2; type 75 uses the same tests.
                        Ver4対応_サービスコード.Get_73_ServiceCode(2 = ToInt(i元となる週間_データ.対象_7X_小規模多機能_初期加算, False) _
                                    , i請求_利用者情報.保険証情報.要介護リスト(no), i元となる週間_データ.対象_XX_減算指定, 日割1_日数 _
                                    , .サービス開始日時, .サービス終了日時 _
                                    , 2 = ToInt(i元となる週間_データ.対象_7X_小規模多機能_過少サービス減算あり, False) _
                                    , i元となる週間_データ.Is同一建物居住減算 _
                                    , .対象_サービスコード名称, .対象_サービスコード, j加算つき)
                    Case 75
                        Ver4対応_サービスコード.Get_75_ServiceCode(2 = ToInt(i元となる週間_データ.対象_7X_小規模多機能_初期加算, False) _
                                    , i請求_利用者情報.保険証情報.要介護リスト(no), i元となる週間_データ.対象_XX_減算指定, 日割1_日数 _
                                    , .サービス開始日時, .サービス終了日時 _
                                    , 2 = ToInt(i元となる週間_データ.対象_7X_小規模多機能_過少サービス減算あり, False) _
                                    , i元となる週間_データ.Is同一建物居住減算 _
                                    , .対象_サービスコード名称, .対象_サービスコード, j加算つき)
                    ' Type 13 only copies its service kind here; its code stays as copied from the
                    ' weekly row.
                    Case 13
                        .対象_13_サービス種別 = i元となる週間_データ.対象_13_サービス種別
                End Select

                ' A fresh row is filled from the template by Clone and added to the result. The
                ' template key is then cleared, so the next kept day generates a new key.
                m月間2 = New c月間DB_データ
                m月間2.Clone(m月間)
                w.Add(m月間2)
                '-- ↓↓　ii.PK_XX居宅月間  ↓↓　これが、個々の週月でユニーク。
                m月間.PK_XX居宅月間 = ""

            Next
        End With

        ' Rows come out in ascending date order because the days are visited in that order.
        Return w
    End Function

End Class
