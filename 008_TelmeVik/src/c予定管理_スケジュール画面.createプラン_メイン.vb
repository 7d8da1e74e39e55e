' Creates the current month's care plan for the selected user by carrying over last month's plan.
' It carries the weekly schedule, the welfare-equipment and night-visit monthly rows, the self-pay
' priority offices, the monthly add-on settings and discharge dates. It first finds last month's
' plan header and probes which parts can be carried. The probe flags are cleared when the care
' level changes inside either month, or when the certification period does not cover the billing
' month end. dlgプランの新規作成 then lets the user confirm each part. Under a user lock, the chosen rows
' are reloaded, re-keyed, recalculated, expanded and de-duplicated, and the new header is built.
' The medical schedule copy is delegated to c医療_前月からのスケジュール複写Manager. The lock is released on
' success or cancelled on failure.
Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本

    ''' <summary>
    ''' Returns the new header, or Nothing if anything inside the locked block throws. In that case
    ''' the exception is only logged, never rethrown, so callers must check for Nothing.
    ''' </summary>
    Private Function createプラン_メイン() As c請求_月単位情報
        Dim RetK As c請求_月単位情報 = Nothing
        Dim is成功 As Boolean = False
        Dim is前月週間あり As Boolean = False
        Dim is前月福祉用具あり As Boolean = False
        Dim is前月夜間基本あり As Boolean = False
        Dim is前月保険外情報あり As Boolean = False
        Dim Sql As String
        Dim strFK_プラン_メイン As String
        Dim keyPlan As String
        Dim sql週間条件 As String
        Dim sql夜間条件 As String
        Dim sql福祉用具条件 As String
        Dim 担当者コード As String
        Dim 担当者名 As String
        Dim 専門員番号 As String
        Dim list週間 As List(Of c週間DB_データ)
        Dim is福祉用具データあり As Boolean
        Dim fld_FK As String
        Dim tbl_メイン As String
        Dim strTmp As String
        Dim プラン実績 As en.プランまたは実績
        Dim tbl_月間 As String
        Dim key_メイン As String
        Dim list夜間 As List(Of c月間DB_データ)
        Dim list福祉用具 As List(Of c月間DB_データ)
        Dim is実績あり As Boolean
        Dim is前月当月要介護度一致 As Boolean
        Dim isダイアログ表示 As Boolean
        Dim is第一優先有効 As Boolean
        Dim is第二優先有効 As Boolean
        Dim is第三優先有効 As Boolean
        Dim 枝番 As Integer
        Dim 当月YM As Integer

        ' 前月_月初 is derived from the billing month's 月初 shifted by -1 month. 前月_月末 comes from it,
        ' and the probes and reloads below compare row end dates against that value.
        Dim 前月_月初 As DateTime = fc.d日付関係.月初(m請求計算情報.請求年月_月初)
        前月_月初 = fc.d日付関係.翌月または前月(前月_月初, -1)
        Dim 前月_月末 As DateTime = fc.d日付関係.月末(前月_月初)
        Dim 前月YM As Integer = fc.d日付関係.西暦YM_Int(前月_月初)

        ' This sequence connection serves the read-only probes. At the lock step it is replaced by
        ' the connection returned from LockDB, which carries every write.
        Dim ado As cAdo = fc.AdoObj_Seq
        Sql = ""

        Dim dataPlan As c請求_月単位情報
        ' Last month's header is searched only among entries in the 暫定 or 確定 state. An entry whose
        ' XX_状態 is empty counts as no plan, which skips the whole carry-over probe below.
        dataPlan = c請求_月単位情報.Find(mCmb対象年月リスト, 前月_月初, en.プラン_状態.暫定または確定)
        If dataPlan IsNot Nothing AndAlso "" = dataPlan.XX_状態 Then dataPlan = Nothing

        Dim 自費_第一優先 As String
        Dim 自費_第三優先 As String
        Dim 自費_第二優先 As String
        Dim v13_特別管理加算区分 As String
        Dim v63_特別管理加算区分 As String
        Dim v76_特別管理加算区分 As String
        Dim v77_特別管理加算区分 As String
        Dim v13_特別管理 As String
        Dim v13_緊急時訪問 As String
        Dim v16_訪問指導 As String
        Dim v61_訪問介護費区分 As String
        Dim v63_特別管理 As String
        Dim v63_緊急時訪問 As String
        Dim v76_特別管理 As String
        Dim v76_緊急時訪問 As String
        Dim v77_医療訪問看護減算 As String
        Dim v77_特別管理 As String
        Dim v77_緊急時訪問 As String
        Dim 退院日_14 As DateTime
        Dim 退院日_16 As DateTime
        Dim 退院日_64 As DateTime

        ' For previous months earlier than the literal cutoff, the header is rebuilt directly from
        ' DB_TBL_NAME by user and 対象年月. This replaces the combo-list result; if several rows
        ' match, the last one read wins.
        If 前月_月初 < #4/1/2012# Then
            For Each rec As cAdo In New SelectAll(DB_TBL_NAME, String.Format("[FK_利用者] = '{0}' And [ケアプラン_対象年月] = '{1}'", m請求計算情報.FK_利用者, fc.d日付関係.西暦YM_Int(前月_月初)), "", ado)
                dataPlan = New c請求_月単位情報(m請求計算情報.FK_利用者, fc.d日付関係.西暦YM_Int(前月_月初))
                dataPlan.LoadData_Ado(rec, en.プランまたは実績.プラン)
            Next
        End If

        ' Empty strings here mean "nothing to carry". They stay empty when there is no previous
        ' plan, so the later checks treat every add-on and self-pay slot as absent.
        strFK_プラン_メイン = ""
        sql週間条件 = ""
        sql福祉用具条件 = ""
        sql夜間条件 = ""
        自費_第一優先 = ""
        自費_第二優先 = ""
        自費_第三優先 = ""
        is実績あり = False
        v13_緊急時訪問 = ""
        v13_特別管理 = ""
        v13_特別管理加算区分 = ""
        v63_緊急時訪問 = ""
        v63_特別管理 = ""
        v63_特別管理加算区分 = ""
        v16_訪問指導 = ""
        v61_訪問介護費区分 = ""
        v76_緊急時訪問 = ""
        v76_特別管理 = ""
        v76_特別管理加算区分 = ""
        v77_緊急時訪問 = ""
        v77_特別管理 = ""
        v77_特別管理加算区分 = ""
        v77_医療訪問看護減算 = ""

        ' Cached user data, used for the day-by-day insurance-card lookups, the responsible care
        ' manager and the fallback discharge dates.
        Dim 利用者情報 As cCashRiyosya = mCashManager.Get利用者情報(mSelected利用者Key)
        is前月当月要介護度一致 = False
        is福祉用具データあり = False
        ' Probes start against the plan tables (DB_TBL_NAME, FK_プラン_メイン, T_予定管理_居宅月間). They are
        ' switched to the actual-record tables further down when a matching 実績 header exists, and
        ' the later reloads follow that switch.
        tbl_メイン = DB_TBL_NAME
        fld_FK = "FK_プラン_メイン"
        key_メイン = ""
        tbl_月間 = "T_予定管理_居宅月間"
        プラン実績 = en.プランまたは実績.プラン
        list福祉用具 = New List(Of c月間DB_データ)
        list夜間 = New List(Of c月間DB_データ)

        If dataPlan IsNot Nothing Then
            Dim 保険証_前月末 As cCashHokensyo = 利用者情報.GetHokensyoInf(前月_月末, True, "")
            Dim 保険証_当月初 As cCashHokensyo = 利用者情報.GetHokensyoInf(m請求計算情報.請求年月_月初, True, "")
            ' Only the first three characters of Yokaigodo are compared, so this tests the broad
            ' category rather than the grade. For example, "要介護2" against "要介護3" compares "要介護"
            ' with "要介護" and matches, while "要支援2" against "要介護1" does not match.
            is前月当月要介護度一致 = Mid(保険証_前月末.Yokaigodo, 1, 3) = Mid(保険証_当月初.Yokaigodo, 1, 3)
            Dim is当月要介護度一致 As Boolean = False
            Dim 保険証_当月末 As cCashHokensyo = 利用者情報.GetHokensyoInf(m請求計算情報.請求年月_月末, True, "")
            is当月要介護度一致 = Mid(保険証_当月初.Yokaigodo, 1, 3) = Mid(保険証_当月末.Yokaigodo, 1, 3)

            ' The previous plan's primary key links its weekly and monthly rows. key_メイン may later
            ' be replaced by an actual-record key while strFK_プラン_メイン keeps the plan key.
            strFK_プラン_メイン = dataPlan.PK_XXメイン
            key_メイン = strFK_プラン_メイン
            自費_第一優先 = dataPlan.自費_第一優先_指定事業所番号
            自費_第二優先 = dataPlan.自費_第二優先_指定事業所番号
            自費_第三優先 = dataPlan.自費_第三優先_指定事業所番号
            ' The weekly condition first selects every weekly row of the previous plan. It is
            ' narrowed to uninsured '99' rows below when no insured rows may be copied.
            sql週間条件 = String.Format("[FK_プラン_メイン] = '{0}'", strFK_プラン_メイン)

            ' Each insured weekly row is checked against the current month's care category. Kinds
            ' 24–26, 34, 39, 61–67, 74 and 75 are rejected for a "要介護" card, and all other kinds
            ' for a "要支援" card. A single rejected row clears the flag and stops the scan. Example:
            ' a kind-61 row with "要介護1" ends the loop with the flag False.
            If is当月要介護度一致 Then
                For Each rec As cAdo In New SelectAll("T_予定管理_居宅週間", String.Format("[FK_プラン_メイン] = '{0}' And SubString([対象_サービス種類], 1, 2) <> '99'", strFK_プラン_メイン), "", ado)
                    Dim サービス種類 As Integer = fc.ToInt(rec.GetString("対象_サービス種類"), False)
                    Select Case サービス種類
                        Case 24, 25, 26, 34, 39, 61 To 67, 74, 75
                            If 0 < InStr(保険証_当月初.Yokaigodo, "要介護") Then
                                is前月週間あり = False
                                Exit For
                            End If
                        Case Else
                            If 0 < InStr(保険証_当月初.Yokaigodo, "要支援") Then
                                is前月週間あり = False
                                Exit For
                            End If
                    End Select
                    ' Reached only for an accepted row, so the flag is True only when at least one
                    ' insured row exists and none was rejected.
                    is前月週間あり = True
                Next
            End If

            ' One uninsured '99' row is enough to set the flag. If the insured rows cannot be
            ' copied, the weekly condition is restricted to '99' rows, so only those rows are
            ' reloaded.
            For Each rec As cAdo In New SelectAll("T_予定管理_居宅週間", String.Format("[FK_プラン_メイン] = '{0}' And SubString([対象_サービス種類], 1, 2) = '99'", strFK_プラン_メイン), "", ado)
                is前月保険外情報あり = True
                If Not is前月週間あり Then sql週間条件 &= " And SubString([対象_サービス種類], 1, 2) = '99'"
                Exit For
            Next

            ' Welfare-equipment rows are kinds 17 or 67 that start within the previous month. Only
            ' rows whose end date falls on 前月_月末 count, because only equipment still in use at
            ' month end continues.
            sql福祉用具条件 = String.Format("[" & fld_FK & "] = '{0}' And (SubString([対象_サービス種類], 1, 2) = '17' Or SubString([対象_サービス種類], 1, 2) = '67') And ([サービス開始日時] Between '{1}' And '{2}')", key_メイン, fc.d日付関係.西暦YMD(前月_月初), fc.d日付関係.西暦YMD(前月_月末) & " 23:59:59")
            For Each rec As cAdo In New SelectAll(tbl_月間, sql福祉用具条件, "", ado)
                Dim dat As New c月間DB_データ
                dat.LoadData_Ado(rec, プラン実績)
                If fc.d日付関係.日付D_Int(前月_月末) = fc.d日付関係.日付D_Int(dat.サービス終了日時) Then list福祉用具.Add(dat)
            Next

            ' Night-visit base rows are kind 71 with code 1111 or 1112. As with the equipment
            ' rows, only rows ending on 前月_月末 are collected.
            sql夜間条件 = String.Format("[" & fld_FK & "] = '{0}' And SubString([対象_サービス種類], 1, 2) = '71' And ([対象_サービスコード] = '1111' Or [対象_サービスコード] = '1112')", key_メイン, fc.d日付関係.__西暦YYYYMMDD_内部用(前月_月末))
            For Each rec As cAdo In New SelectAll(tbl_月間, sql夜間条件, "", ado)
                Dim dat As New c月間DB_データ
                dat.LoadData_Ado(rec, プラン実績)
                If fc.d日付関係.日付D_Int(前月_月末) = fc.d日付関係.日付D_Int(dat.サービス終了日時) Then list夜間.Add(dat)
            Next

            ' Looks for an actual-record header whose key shares the plan key minus its last
            ' character. For example, "K_YM_0" gives the pattern "K_YM_%", so any branch of the
            ' same month matches. When one is found, self-pay and add-on values come from it, and
            ' the monthly probes use the actual-record tables; the last matching row wins.
            For Each rec As cAdo In New SelectAll("T_実績管理_月単位情報", String.Format("[PK_実績_メイン] Like '{0}%'", Mid(strFK_プラン_メイン, 1, Len(strFK_プラン_メイン) - 1)), "", ado)
                key_メイン = rec.GetString("PK_実績_メイン")
                自費_第一優先 = fc.s文字関係.DecodeChar(rec.GetString("自費_第一優先_指定事業所番号"), True)
                自費_第二優先 = fc.s文字関係.DecodeChar(rec.GetString("自費_第二優先_指定事業所番号"), True)
                自費_第三優先 = fc.s文字関係.DecodeChar(rec.GetString("自費_第三優先_指定事業所番号"), True)
                tbl_メイン = "T_実績管理_月単位情報"
                fld_FK = "FK_実績_メイン"
                tbl_月間 = "T_実績管理_居宅_月間"
                プラン実績 = en.プランまたは実績.実績
                is実績あり = True
                v13_緊急時訪問 = rec.GetString("対象_13_緊急時訪問")
                v13_特別管理 = rec.GetString("対象_13_特別管理")
                v13_特別管理加算区分 = rec.GetString("対象_13_特別管理加算区分")
                v16_訪問指導 = rec.GetString("対象_16_訪問指導")
                v61_訪問介護費区分 = rec.GetString("対象_61_訪問介護費区分")
                v63_緊急時訪問 = rec.GetString("対象_63_緊急時訪問")
                v63_特別管理 = rec.GetString("対象_63_特別管理")
                v63_特別管理加算区分 = rec.GetString("対象_63_特別管理加算区分")
                v76_緊急時訪問 = rec.GetString("対象_76_緊急時訪問")
                v76_特別管理 = rec.GetString("対象_76_特別管理")
                v76_特別管理加算区分 = rec.GetString("対象_76_特別管理加算区分")
                v77_緊急時訪問 = rec.GetString("対象_77_緊急時訪問")
                v77_特別管理 = rec.GetString("対象_77_特別管理")
                v77_特別管理加算区分 = rec.GetString("対象_77_特別管理加算区分")
                v77_医療訪問看護減算 = rec.GetString("対象_77_医療訪問看護減算")
            Next

            ' Re-runs the equipment probe against whichever table is now selected. If this query
            ' returns rows, the list is emptied and the flags depend only on the end-date test. If
            ' it returns none, the list still holds the plan rows from the first pass, and the
            ' count check below sets the flags.
            sql福祉用具条件 = String.Format("[" & fld_FK & "] = '{0}' And (SubString([対象_サービス種類], 1, 2) = '17' Or SubString([対象_サービス種類], 1, 2) = '67') And ([サービス開始日時] Between '{1}' And '{2}')", key_メイン, fc.d日付関係.西暦YMD(前月_月初), fc.d日付関係.西暦YMD(前月_月末) & " 23:59:59")
            For Each rec As cAdo In New SelectAll(tbl_月間, sql福祉用具条件, "", ado)
                Dim dat As New c月間DB_データ
                dat.LoadData_Ado(rec, プラン実績)
                If fc.d日付関係.日付D_Int(前月_月末) = fc.d日付関係.日付D_Int(dat.サービス終了日時) Then
                    is前月福祉用具あり = True
                    is福祉用具データあり = True
                End If
                list福祉用具.Clear()
            Next
            If 0 < list福祉用具.Count Then
                is福祉用具データあり = True
                is前月福祉用具あり = True
            End If

            ' The same two-pass pattern applies to night-visit base rows. The second condition has
            ' no date filter, so the end-date test inside the loop does the selection.
            sql夜間条件 = String.Format("[" & fld_FK & "] = '{0}' And SubString([対象_サービス種類], 1, 2) = '71' And ([対象_サービスコード] = '1111' Or [対象_サービスコード] = '1112')", key_メイン)
            For Each rec As cAdo In New SelectAll(tbl_月間, sql夜間条件, "", ado)
                Dim dat As New c月間DB_データ
                dat.LoadData_Ado(rec, プラン実績)
                If fc.d日付関係.日付D_Int(前月_月末) = fc.d日付関係.日付D_Int(dat.サービス終了日時) Then is前月夜間基本あり = True
                list夜間.Clear()
            Next
            If 0 < list夜間.Count Then is前月夜間基本あり = True
        End If

        Dim current_日 As Integer
        ' Carry-over is allowed only when the certification period contains the billing month's
        ' last day. Otherwise all three insured carry-over flags are cleared in the Else branch.
        If m請求計算情報.保険証情報.認定有効期間_開始 <= m請求計算情報.請求年月_月末 AndAlso m請求計算情報.請求年月_月末 <= m請求計算情報.保険証情報.認定有効期間_終了 Then
            Dim strYokaigodo As String = ""
            ' Walks every day of the previous month. The first non-empty care level is remembered,
            ' and any later day whose first three characters differ clears all three flags.
            ' Example: "要支援" on days 1–15 and "要介護" from day 16 clears them. Because Mid of the
            ' empty start value is empty, the first non-empty day is always stored rather than
            ' treated as a change.
            For current_日 = fc.d日付関係.日付D_Int(前月_月初) To fc.d日付関係.日付D_Int(前月_月末)               '当該利用者の要介護度をサーチする
                Dim _保険証 As cCashHokensyo = 利用者情報.GetHokensyoInf(fc.d日付関係.西暦YMD_Date日指定(前月_月初, current_日), True, "")
                If "" <> _保険証.Yokaigodo AndAlso Mid(strYokaigodo, 1, 3) <> Mid(_保険証.Yokaigodo, 1, 3) Then
                    If "" = strYokaigodo Then
                        strYokaigodo = _保険証.Yokaigodo
                    Else
                        is前月週間あり = False
                        is前月福祉用具あり = False
                        is前月夜間基本あり = False
                        Exit For
                    End If
                End If
            Next

            strYokaigodo = ""
            ' The same scan runs over the billing month, so a category change inside the new month
            ' also blocks the carry-over.
            For current_日 = fc.d日付関係.日付D_Int(m請求計算情報.請求年月_月初) To fc.d日付関係.日付D_Int(m請求計算情報.請求年月_月末)               '当該利用者の要介護度をサーチする
                Dim _保険証 As cCashHokensyo = 利用者情報.GetHokensyoInf(fc.d日付関係.西暦YMD_Date日指定(m請求計算情報.請求年月_月初, current_日), True, "")
                If "" <> _保険証.Yokaigodo AndAlso Mid(strYokaigodo, 1, 3) <> Mid(_保険証.Yokaigodo, 1, 3) Then
                    If "" = strYokaigodo Then
                        strYokaigodo = _保険証.Yokaigodo
                    Else
                        is前月週間あり = False
                        is前月福祉用具あり = False
                        is前月夜間基本あり = False
                        Exit For
                    End If
                End If
            Next
        Else
            is前月週間あり = False
            is前月福祉用具あり = False
            is前月夜間基本あり = False
        End If

        ' The medical manager sets its own flags for monthly, weekly and information-fee data.
        ' These flags feed the dialog and the copy step after the lock.
        Dim oCopyManager As New c医療_前月からのスケジュール複写Manager
        oCopyManager.check前月の医療スケジュールの存在(dataPlan, ado, m請求計算情報_医療, 利用者情報)

        ' The dialog appears when any insured, medical or uninsured source exists. With nothing to
        ' carry it is skipped, and every flag stays False.
        isダイアログ表示 = is前月週間あり OrElse is前月福祉用具あり OrElse is前月夜間基本あり OrElse oCopyManager.mIs前月月単位_医療 OrElse oCopyManager.mIs前月週間あり_医療 OrElse oCopyManager.mIs前月情報提供療養費_医療
        If is前月保険外情報あり Then isダイアログ表示 = True

        If isダイアログ表示 Then
            Using dlg As New dlgプランの新規作成
            With dlg
                .当月 = m請求計算情報.請求年月_月初
                ' Insured parts are preset in the dialog only when last month-end and this
                ' month-start share the same care category. Uninsured rows force the weekly option
                ' on regardless.
                .Is前月週間あり = is前月週間あり AndAlso is前月当月要介護度一致
                If is前月保険外情報あり Then .Is前月週間あり = True
                .Is前月福祉用具あり = is前月福祉用具あり AndAlso is前月当月要介護度一致
                .Is前月夜間基本あり = is前月夜間基本あり AndAlso is前月当月要介護度一致
                .Is前月月単位あり_医療 = oCopyManager.mIs前月月単位_医療
                .Is前月週間あり_医療 = oCopyManager.mIs前月週間あり_医療
                ' Tells the dialog that the medical monthly information exists only as a plan when
                ' the manager found no actual record.
                .Is前月月単位情報は予定のみ_医療 = Not oCopyManager.mIs月単位_実績
                .Is前月情報提供療養費あり_医療 = oCopyManager.mIs前月情報提供療養費_医療
                .CopyMsg = ""
                ' A mid-month switch between 居宅 and 予防 always disables the equipment copy and
                ' produces the mid-month reason message.
                If m請求計算情報.保険証情報.Is月途中_居宅_予防 OrElse m請求計算情報.保険証情報.Is月途中_予防_居宅 Then
                    .Is前月福祉用具あり = False
                    If is前月福祉用具あり OrElse is福祉用具データあり Then
                        If .CopyMsg <> "" Then .CopyMsg &= "・"
                        .CopyMsg = "福祉用具"
                    End If
                End If
                ' Without the mid-month case, the message lists each part that is unchecked.
                ' Example: weekly and equipment both off with matching categories gives
                ' "週間・福祉用具は、引継ぎできません(理由：前月のデータなし)".
                If .CopyMsg <> "" Then
                    .CopyMsg &= "は、引継ぎできません(理由：月途中の要介護度変更)"
                Else
                    If Not .Is前月週間あり Then .CopyMsg = "週間"
                    If Not .Is前月福祉用具あり Then
                        If .CopyMsg <> "" Then .CopyMsg &= "・"
                        .CopyMsg &= "福祉用具"
                    End If
                    If .CopyMsg <> "" Then
                        If is前月当月要介護度一致 Then
                            .CopyMsg = .CopyMsg & "は、引継ぎできません(理由：前月のデータなし)"
                        Else
                            .CopyMsg = .CopyMsg & "は、引継ぎできません(理由：前月と当月の要介護度が不一致)"
                        End If
                    End If
                End If
                .ShowDialog(クライアントForm)
                ' The user's final choices replace the probe flags and decide which reloads below
                ' run.
                is前月週間あり = .Is前月週間あり
                is前月福祉用具あり = .Is前月福祉用具あり
                is前月夜間基本あり = .Is前月夜間基本あり
                oCopyManager.mIs前月月単位_医療 = .Is前月月単位あり_医療
                oCopyManager.mIs前月週間あり_医療 = .Is前月週間あり_医療
                oCopyManager.mIs前月情報提供療養費_医療 = .Is前月情報提供療養費あり_医療
            End With
            End Using
        End If

        list週間 = New List(Of c週間DB_データ)
        ' Reloads the previous weekly rows with the possibly narrowed condition and retargets them
        ' to the billing month. Helper assignments are cleared. Kinds 76 and 77 take their
        ' once-a-month add-on values from the previous header.
        If is前月週間あり Then
            ado.GetRs_SelectAll("T_予定管理_居宅週間", sql週間条件, "")
            Do While Not ado.EOF
                Dim dat週間 As New c週間DB_データ
                dat週間.LoadData_Ado(ado)
                dat週間._対象年月 = fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)
                dat週間.Setヘルパーアサイン情報(Nothing)
                If 76 = dat週間.Intサービス種類 Then
                    dat週間.対象_7X_月１回_緊急時訪問 = dataPlan.対象_76_緊急時訪問
                    dat週間.対象_7X_月１回_特別管理 = dataPlan.対象_76_特別管理
                    dat週間.対象_7X_区分_特別管理 = dataPlan.対象_76_特別管理加算区分
                End If
                If 77 = dat週間.Intサービス種類 Then
                    dat週間.対象_7X_月１回_緊急時訪問 = dataPlan.対象_77_緊急時訪問
                    dat週間.対象_7X_月１回_特別管理 = dataPlan.対象_77_特別管理
                    dat週間.対象_7X_区分_特別管理 = dataPlan.対象_77_特別管理加算区分
                    dat週間.対象_7X_複合型サービス_医療訪問看護減算 = dataPlan.対象_77_医療訪問看護減算
                End If
                list週間.Add(dat週間)
                ado.MoveNext()
            Loop
            ' The 中山間 add-on is unified across the whole weekly list, so it must run after every
            ' row has been loaded.
            c週間DB_データ.Set中山間XX加算_月内統一(list週間)
        End If

        If is前月福祉用具あり Then
            ' The reload uses the table and condition chosen during the probe, so it reads actual
            ' records when a 実績 header was found. Rows not ending on 前月_月末 are dropped again.
            ado.GetRs_SelectAll(tbl_月間, sql福祉用具条件, "")
            Do While Not ado.EOF
                Dim is対象外 As Boolean = False
                Dim dat月間 As New c月間DB_データ
                dat月間.LoadData_Ado(ado, プラン実績)
                With dat月間
                    Dim 前月末日 As Integer = fc.d日付関係.日付D_Int(前月_月末)
                    If 前月末日 <> fc.d日付関係.日付D_Int(.サービス終了日時) Then is対象外 = True
                End With
                If Not is対象外 Then list福祉用具.Add(dat月間)
                ado.MoveNext()
            Loop
        Else
            list福祉用具.Clear()
        End If

        If is前月夜間基本あり Then
            ' Rows not ending on 前月_月末 are skipped. For the rest, the service code is rebuilt and
            ' the office-level add-ons are refreshed from the office's current settings for the
            ' row's start month.
            ado.GetRs_SelectAll(tbl_月間, sql夜間条件, "")
            Do While Not ado.EOF
                Dim is対象外 As Boolean = False
                Dim dat月間 As New c月間DB_データ
                dat月間.LoadData_Ado(ado, プラン実績)
                If fc.d日付関係.日付D_Int(前月_月末) <> fc.d日付関係.日付D_Int(dat月間.サービス終了日時) Then
                    ado.MoveNext()
                    Continue Do
                End If
                Dim strWork As String = ""
                Ver4対応_サービスコード.Get_71_ServiceCode(dat月間.対象_71_夜間訪問_介護費区分, dat月間.対象_71_夜間訪問_サービス区分, Integer.MinValue, DateTime.MinValue, DateTime.MinValue, False, dat月間.対象_サービスコード名称, dat月間.対象_サービスコード, strWork)
                Dim jigyosyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(dat月間.FK_サービス事業所)
                dat月間.対象_XX_介護職員処遇改善加算 = jigyosyo.f_Get事象優先_事業所体制_介護職員処遇改善加算(dat月間.Intサービス種類, fc.d日付関係.西暦YM_Int(dat月間.サービス開始日時))
                dat月間.対象_71_夜間訪問_市町村独自加算 = fc.ToInt(jigyosyo.f_Get事象優先_事業所体制_地域密着_市町村独自加算(dat月間.Intサービス種類, fc.d日付関係.西暦YM_Int(dat月間.サービス開始日時)), False)
                ' The 24-hour add-on is forced to なし only when the office setting says なし;
                ' otherwise the carried value stays.
                If cVal.Isなし(jigyosyo.f_Get事象優先_事業所体制_夜間訪問_２４時間通報対応加算(dat月間.Intサービス種類, 0)) Then dat月間.対象_71_夜間訪問_２４時間通報対応加算 = cVal._1なし()
                dat月間.対象_XX_サービス提供体制強化加算 = jigyosyo.f_Get事象優先_事業所体制_サービス提供体制加算(dat月間.Intサービス種類, fc.d日付関係.西暦YM_Int(dat月間.サービス開始日時))
                list夜間.Add(dat月間)
                ado.MoveNext()
            Loop
        Else
            list夜間.Clear()
        End If

        ' Night-visit rows are reset to the full month with code 1111 and merged into list福祉用具.
        ' From here on, that list holds every carried monthly row.
        For Each dat月間 As c月間DB_データ In list夜間
            dat月間.対象_XX_日割開始日 = 0
            dat月間.対象_XX_日割終了日 = 0
            dat月間.対象_サービスコード = "1111"
            list福祉用具.Add(dat月間)
        Next

        is第一優先有効 = True
        is第二優先有効 = True
        is第三優先有効 = True

        ' A self-pay value has the form office&c_kind, for example "A&c_13" giving items
        ' ("A","13"). The slot stays valid only when some carried weekly or monthly row has the
        ' same office and kind.
        If "" <> 自費_第一優先 Then
            is第一優先有効 = False
            Dim items As String() = Split(Replace(自費_第一優先, "&c_", ","), ",")
            items = fc.s文字関係.RedimPreserve(items, 2)
            For Each dat週間 As c週間DB_データ In list週間
                With dat週間
                    If fc.ToInt(items(1), False) = fc.ToInt(.対象_サービス種類, False) AndAlso items(0) = .FK_サービス事業所 Then
                        is第一優先有効 = True
                        Exit For
                    End If
                End With
            Next
            For Each dat月間 As c月間DB_データ In list福祉用具
                With dat月間
                    If fc.ToInt(items(1), False) = fc.ToInt(.対象_サービス種類, False) AndAlso items(0) = .FK_サービス事業所 Then
                        is第一優先有効 = True
                        Exit For
                    End If
                End With
            Next
        End If

        ' Same test for the second priority. Exit For leaves only the inner loop, so the monthly
        ' rows are still checked after a weekly match, which can only keep the flag True.
        If "" <> 自費_第二優先 Then
            is第二優先有効 = False
            Dim items As String() = Split(Replace(自費_第二優先, "&c_", ","), ",")
            items = fc.s文字関係.RedimPreserve(items, 2)
            For Each dat週間 As c週間DB_データ In list週間
                With dat週間
                    If fc.ToInt(items(1), False) = fc.ToInt(.対象_サービス種類, False) AndAlso items(0) = .FK_サービス事業所 Then
                        is第二優先有効 = True
                        Exit For
                    End If
                End With
            Next
            For Each dat月間 As c月間DB_データ In list福祉用具
                With dat月間
                    If fc.ToInt(items(1), False) = fc.ToInt(.対象_サービス種類, False) AndAlso items(0) = .FK_サービス事業所 Then
                        is第二優先有効 = True
                        Exit For
                    End If
                End With
            Next
        End If

        ' Same test for the third priority.
        If "" <> 自費_第三優先 Then
            is第三優先有効 = False
            Dim items As String() = Split(Replace(自費_第三優先, "&c_", ","), ",")
            items = fc.s文字関係.RedimPreserve(items, 2)
            For Each dat週間 As c週間DB_データ In list週間
                With dat週間
                    If fc.ToInt(items(1), False) = fc.ToInt(.対象_サービス種類, False) AndAlso items(0) = .FK_サービス事業所 Then
                        is第三優先有効 = True
                        Exit For
                    End If
                End With
            Next
            For Each dat月間 As c月間DB_データ In list福祉用具
                With dat月間
                    If fc.ToInt(items(1), False) = fc.ToInt(.対象_サービス種類, False) AndAlso items(0) = .FK_サービス事業所 Then
                        is第三優先有効 = True
                        Exit For
                    End If
                End With
            Next
        End If

        ' If any configured priority lost its matching row, all three are cleared together, so the
        ' new plan never keeps a partial priority chain.
        If Not is第一優先有効 OrElse Not is第二優先有効 OrElse Not is第三優先有効 Then
            自費_第一優先 = ""
            自費_第二優先 = ""
            自費_第三優先 = ""
        End If

        退院日_14 = Nothing
        退院日_64 = Nothing
        退院日_16 = Nothing
        If dataPlan IsNot Nothing Then
            退院日_14 = dataPlan.対象_14_退院日
            退院日_64 = dataPlan.対象_64_退院日
            退院日_16 = dataPlan.対象_16_退院日
        End If

        当月YM = fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)
        枝番 = 0
        ' When a trial (試算) plan for the billing month exists, its key suffix after the last "_"
        ' is toggled. A suffix of 0 gives 1, any other suffix gives 0, so the new plan does not
        ' take the trial's key. Example: "K_YM_0" leads to branch 1. Without a trial plan the
        ' branch stays 0.
        dataPlan = c請求_月単位情報.Find(mCmb対象年月リスト, m請求計算情報.請求年月_月初, en.プラン_状態.試算)
        If dataPlan IsNot Nothing Then
            If InStrRev(dataPlan.PK_XXメイン, "_") > 0 Then
                枝番 = fc.ToInt(Mid(dataPlan.PK_XXメイン, InStrRev(dataPlan.PK_XXメイン, "_") + 1), False)
                If 枝番 = 0 Then
                    枝番 = 1
                Else
                    枝番 = 0
                End If
            End If
        End If

        ' Key of the new plan: user key, billing YM and branch, joined by "_".
        keyPlan = mSelected利用者Key & "_" & 当月YM & "_" & 枝番
        strTmp = ""
        担当者コード = 利用者情報.TantosyaId
        担当者名 = 利用者情報.TantosyaSimei
        専門員番号 = 利用者情報.TantosyaSenmoninNo

        ' The lists are reset before the lock so that, after a failure, the billing info does not
        ' keep rows from an earlier run.
        m請求計算情報.初期化直後_週間プラン_リスト = New List(Of c週間DB_データ)
        m請求計算情報.初期化直後_月間プラン_リスト = New List(Of c月間DB_データ)

        ' Takes the per-user lock, and every statement below runs on the returned connection. The
        ' Finally block must unlock or cancel using this same object.
        ado = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Try
            With ado
                ' Existing weekly rows under the new key are deleted first, so running the copy
                ' again replaces the rows instead of duplicating them.
                .ExecCmd(String.Format("Delete From [{0}] {1} [FK_プラン_メイン] = '{2}'", "T_予定管理_居宅週間", mAdo.AdoMakeSqlWhere("", False), keyPlan), False)
                Dim is更新あり As Boolean = False
                .GetRs_Update("T_予定管理_居宅週間", String.Format("[FK_プラン_メイン] = '{0}'", keyPlan))
                ' A temporary header for the billing month that serves only as context for
                ' recalculating service codes and office add-ons.
                Dim newPlan As New c請求_月単位情報(mSelected利用者Key, 当月YM)
                For Each dat週間 As c週間DB_データ In list週間
                    With dat週間
                        ' Each carried weekly row gets a fresh update key, the new foreign key and
                        ' a newly derived primary key before its codes are recalculated against
                        ' the new month.
                        .更新キー = Guid.NewGuid().ToString()
                        .FK_プラン_メイン = keyPlan
                        .PK_プラン_居宅週間 = dat週間(m請求計算情報.氏名)
                        Dim jigyosyo週間 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(.FK_サービス事業所)
                        .Setサービスコード再計算(newPlan, 利用者情報, True)
                        .s_再Setサービス事業所体制加算(newPlan)
                        ' Event-based add-ons for kinds 11/61, 13/63, 76/77 and 14/64 are reset to
                        ' "1.なし", and their dates to MinValue, so the new month starts without
                        ' them.
                        If 11 = .Intサービス種類 OrElse 61 = .Intサービス種類 Then .対象_11_初回加算 = "1.なし"
                        If 13 = .Intサービス種類 OrElse 63 = .Intサービス種類 Then
                            .対象_13_初回加算 = "1.なし"
                            .対象_13_退院時共同指導加算 = "1.なし"
                            .hi = "1.なし"
                            .対象_13_介護連携強化加算_出席日 = DateTime.MinValue
                            .対象_13_退院時共同指導加算_指導日 = DateTime.MinValue
                        End If
                        If 76 = fc.ToInt(.対象_サービス種類, False) OrElse 77 = fc.ToInt(.対象_サービス種類, False) Then
                            .対象_7X_小規模多機能_初期加算 = "1.なし"
                            .対象_7X_退院時共同指導加算 = "1.なし"
                            .対象_7X_退院時共同指導加算_指導日 = DateTime.MinValue
                        End If
                        If 14 = .Intサービス種類 OrElse 64 = .Intサービス種類 Then .対象_14_訪問介護連携加算 = "1.なし"
                        is更新あり = True
                    End With
                Next

                ' Clears monthly rows under the new key before new ones are prepared.
                .ExecCmd(String.Format("Delete From [{0}] {1} [FK_プラン_メイン] = '{2}'", "T_予定管理_居宅月間", mAdo.AdoMakeSqlWhere("", False), keyPlan), False)
                is更新あり = False
                .GetRs_Update("T_予定管理_居宅月間", String.Format("[FK_プラン_メイン] = '{0}'", keyPlan))

                ' Add-on values and discharge dates are reset, then re-read from the previous plan
                ' header itself (not the 実績 header). Only the first matching row is used.
                v13_緊急時訪問 = ""
                v13_特別管理 = ""
                v13_特別管理加算区分 = ""
                v63_緊急時訪問 = ""
                v63_特別管理 = ""
                v63_特別管理加算区分 = ""
                v16_訪問指導 = ""
                v61_訪問介護費区分 = ""
                v76_緊急時訪問 = ""
                v76_特別管理 = ""
                v76_特別管理加算区分 = ""
                v77_緊急時訪問 = ""
                v77_特別管理 = ""
                v77_特別管理加算区分 = ""
                v77_医療訪問看護減算 = ""
                退院日_14 = Nothing
                退院日_64 = Nothing
                退院日_16 = Nothing

                If "" <> strFK_プラン_メイン Then
                    For Each rec As cAdo In New SelectAll(DB_TBL_NAME, String.Format("[PK_プラン_メイン] = '{0}'", strFK_プラン_メイン), "", ado)
                        v13_緊急時訪問 = rec.GetString("対象_13_緊急時訪問")
                        v13_特別管理 = rec.GetString("対象_13_特別管理")
                        v13_特別管理加算区分 = rec.GetString("対象_13_特別管理加算区分")
                        v16_訪問指導 = rec.GetString("対象_16_訪問指導")
                        v61_訪問介護費区分 = rec.GetString("対象_61_訪問介護費区分")
                        v63_緊急時訪問 = rec.GetString("対象_63_緊急時訪問")
                        v63_特別管理 = rec.GetString("対象_63_特別管理")
                        v63_特別管理加算区分 = rec.GetString("対象_63_特別管理加算区分")
                        v76_緊急時訪問 = rec.GetString("対象_76_緊急時訪問")
                        v76_特別管理 = rec.GetString("対象_76_特別管理")
                        v76_特別管理加算区分 = rec.GetString("対象_76_特別管理加算区分")
                        v77_緊急時訪問 = rec.GetString("対象_77_緊急時訪問")
                        v77_特別管理 = rec.GetString("対象_77_特別管理")
                        v77_特別管理加算区分 = rec.GetString("対象_77_特別管理加算区分")
                        v77_医療訪問看護減算 = rec.GetString("対象_77_医療訪問看護減算")
                        退院日_14 = rec.GetDate("対象_14_退院日")
                        退院日_64 = rec.GetDate("対象_64_退院日")
                        退院日_16 = rec.GetDate("対象_16_退院日")
                        Exit For
                    Next
                End If

                ' Each weekly row is expanded into dated monthly rows for the billing month. All
                ' results are gathered in one list for the base-row insertion and the
                ' de-duplication below.
                Dim list月間展開 As New List(Of c月間DB_データ)
                For Each dat週間 As c週間DB_データ In list週間
                    dat週間.FK_プラン_メイン = keyPlan
                    Dim list展開 As List(Of c月間DB_データ) = c月間DB_データ.Do週月展開(dat週間, m請求計算情報)
                    For Each dat月間 As c月間DB_データ In list展開
                        list月間展開.Add(dat月間)
                    Next
                Next

                ' Each add-on value names an office. It is kept only when that office resolves to
                ' a non-empty key and its setting for the service kind converts to 2; otherwise it
                ' is cleared. For 特別管理 the 区分 is cleared as well. Example: an office whose 緊急時加算
                ' setting for kind 13 is 1 clears v13_緊急時訪問.
                Dim jigyosyo加算 As cCashJigyosyo = Nothing
                jigyosyo加算 = mCashManager.Get_サービス事業所情報_PK_Key(v13_緊急時訪問)
                If "" = jigyosyo加算.PK_サービス事業者 OrElse 2 <> fc.ToInt(jigyosyo加算.f_Get事象優先_事業所体制_訪問看護_緊急時加算(13, 0), False) Then
                    v13_緊急時訪問 = ""
                End If
                jigyosyo加算 = mCashManager.Get_サービス事業所情報_PK_Key(v13_特別管理)
                If "" = jigyosyo加算.PK_サービス事業者 OrElse 2 <> fc.ToInt(jigyosyo加算.f_Get事象優先_事業所体制_訪問看護_特別管理加算(13, 0), False) Then
                    v13_特別管理 = ""
                    v13_特別管理加算区分 = ""
                End If
                jigyosyo加算 = mCashManager.Get_サービス事業所情報_PK_Key(v63_緊急時訪問)
                If "" = jigyosyo加算.PK_サービス事業者 OrElse 2 <> fc.ToInt(jigyosyo加算.f_Get事象優先_事業所体制_訪問看護_緊急時加算(63, 0), False) Then
                    v63_緊急時訪問 = ""
                End If
                jigyosyo加算 = mCashManager.Get_サービス事業所情報_PK_Key(v63_特別管理)
                If "" = jigyosyo加算.PK_サービス事業者 OrElse 2 <> fc.ToInt(jigyosyo加算.f_Get事象優先_事業所体制_訪問看護_特別管理加算(63, 0), False) Then
                    v63_特別管理 = ""
                    v63_特別管理加算区分 = ""
                End If
                jigyosyo加算 = mCashManager.Get_サービス事業所情報_PK_Key(v76_緊急時訪問)
                If "" = jigyosyo加算.PK_サービス事業者 OrElse 2 <> fc.ToInt(jigyosyo加算.f_Get事象優先_事業所体制_訪問看護_緊急時加算(76, 0), False) Then
                    v76_緊急時訪問 = ""
                End If
                jigyosyo加算 = mCashManager.Get_サービス事業所情報_PK_Key(v76_特別管理)
                If "" = jigyosyo加算.PK_サービス事業者 OrElse 2 <> fc.ToInt(jigyosyo加算.f_Get事象優先_事業所体制_訪問看護_特別管理加算(76, 0), False) Then
                    v76_特別管理 = ""
                    v76_特別管理加算区分 = ""
                End If
                jigyosyo加算 = mCashManager.Get_サービス事業所情報_PK_Key(v77_緊急時訪問)
                If "" = jigyosyo加算.PK_サービス事業者 OrElse 2 <> fc.ToInt(jigyosyo加算.f_Get事象優先_事業所体制_訪問看護_緊急時加算(77, 0), False) Then
                    v77_緊急時訪問 = ""
                End If
                jigyosyo加算 = mCashManager.Get_サービス事業所情報_PK_Key(v77_特別管理)
                If "" = jigyosyo加算.PK_サービス事業者 OrElse 2 <> fc.ToInt(jigyosyo加算.f_Get事象優先_事業所体制_訪問看護_特別管理加算(77, 0), False) Then
                    v77_特別管理 = ""
                    v77_特別管理加算区分 = ""
                End If

                is更新あり = False
                ' Carried monthly rows are moved onto the new key, stretched over the whole
                ' billing month, and given a new primary key and update key. Equipment transport
                ' fees are zeroed.
                For Each dat月間 As c月間DB_データ In list福祉用具
                    With dat月間
                        .FK_XXメイン = keyPlan
                        .サービス開始日時 = m請求計算情報.請求年月_月初
                        .サービス終了日時 = fc.d日付関係.月末_最終時間(m請求計算情報.請求年月_月末)
                        .PK_XX居宅月間 = dat月間(m請求計算情報.氏名)
                        .更新キー = Guid.NewGuid().ToString()
                        If .Is福祉用具 Then .課金_17_運搬費 = 0
                        is更新あり = True
                    End With
                Next

                ' When no night base row was carried over but the expanded rows contain a kind-71
                ' visit with 介護費区分 1, one base row covering that row's month is added. Exit For
                ' limits this to a single row.
                If Not is前月夜間基本あり Then
                    For Each dat月間 As c月間DB_データ In list月間展開
                        If 71 = dat月間.Intサービス種類 AndAlso 1 = fc.ToInt(dat月間.対象_71_夜間訪問_介護費区分, False) Then
                            Dim dat基本 As New c月間DB_データ
                            With dat基本
                                .更新キー = Guid.NewGuid().ToString()
                                .対象_サービス種類 = dat月間.対象_サービス種類
                                .FK_XXメイン = dat月間.FK_XXメイン
                                .FK_サービス事業所 = dat月間.FK_サービス事業所
                                .FK_利用者 = dat月間.FK_利用者
                                .サービス開始日時 = fc.d日付関係.月初(dat月間.サービス開始日時)
                                .サービス終了日時 = fc.d日付関係.月末_最終時間(dat月間.サービス終了日時)
                                .PK_XX居宅月間 = dat月間(m請求計算情報.氏名)
                                Dim strWork As String = ""
                                Ver4対応_サービスコード.Get_71_ServiceCode("1.(Ⅰ)", "0.基本", Integer.MinValue, DateTime.MinValue, DateTime.MinValue, False, dat基本.対象_サービスコード名称, dat基本.対象_サービスコード, strWork)
                                Dim jigyosyo夜間 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(dat基本.FK_サービス事業所)
                                dat基本.対象_XX_介護職員処遇改善加算 = jigyosyo夜間.f_Get事象優先_事業所体制_介護職員処遇改善加算(dat基本.Intサービス種類, fc.d日付関係.西暦YM_Int(dat基本.サービス開始日時))
                                dat基本.対象_71_夜間訪問_市町村独自加算 = fc.ToInt(jigyosyo夜間.f_Get事象優先_事業所体制_地域密着_市町村独自加算(dat基本.Intサービス種類, fc.d日付関係.西暦YM_Int(dat基本.サービス開始日時)), False)
                                If cVal.Isなし(jigyosyo夜間.f_Get事象優先_事業所体制_夜間訪問_２４時間通報対応加算(dat基本.Intサービス種類, fc.d日付関係.西暦YM_Int(dat基本.サービス開始日時))) Then
                                    dat基本.対象_71_夜間訪問_２４時間通報対応加算 = cVal._1なし()
                                Else
                                    dat基本.対象_71_夜間訪問_２４時間通報対応加算 = dat月間.対象_71_夜間訪問_２４時間通報対応加算
                                End If
                                dat基本.対象_XX_サービス提供体制強化加算 = jigyosyo夜間.f_Get事象優先_事業所体制_サービス提供体制加算(dat基本.Intサービス種類, fc.d日付関係.西暦YM_Int(dat基本.サービス開始日時))
                            End With
                            list月間展開.Add(dat基本)
                            Exit For
                        End If
                    Next
                End If

                ' Removes any stored header under the new key. The header built below is only
                ' returned from this method.
                .ExecCmd(String.Format("Delete From [{0}] {1} [PK_プラン_メイン] = '{2}'", DB_TBL_NAME, mAdo.AdoMakeSqlWhere("", False), keyPlan), False)

                ' The weekly list is handed over as the post-initialisation list, with IsLoad set
                ' False on every row.
                m請求計算情報.初期化直後_週間プラン_リスト = list週間
                For Each dat週間 As c週間DB_データ In m請求計算情報.初期化直後_週間プラン_リスト
                    dat週間.IsLoad = False
                Next
                m請求計算情報.初期化直後_月間プラン_リスト = list福祉用具

                Dim idx As Integer
                Dim idx比較 As Integer
                Dim is採用 As Boolean
                ' De-duplicates the expanded rows. Row idx is adopted only if the first match
                ' found scanning from the end is idx itself. Kind 99 rows match on 保険外コード; other
                ' rows match on kind. Start, end and office must match in both cases. Example:
                ' identical rows 2 and 5 give only row 5.
                For idx = 0 To list月間展開.Count - 1
                    is採用 = False
                    For idx比較 = list月間展開.Count - 1 To 0 Step -1
                        If 99 = list月間展開(idx).Intサービス種類 AndAlso 99 = list月間展開(idx比較).Intサービス種類 Then
                            If list月間展開(idx).対象_99_保険外コード = list月間展開(idx比較).対象_99_保険外コード AndAlso list月間展開(idx).サービス開始日時 = list月間展開(idx比較).サービス開始日時 AndAlso list月間展開(idx).サービス終了日時 = list月間展開(idx比較).サービス終了日時 AndAlso list月間展開(idx).FK_サービス事業所 = list月間展開(idx比較).FK_サービス事業所 Then
                                If idx = idx比較 Then is採用 = True
                                Exit For
                            End If
                        Else
                            If fc.ToInt(list月間展開(idx).対象_サービス種類, False) = fc.ToInt(list月間展開(idx比較).対象_サービス種類, False) AndAlso list月間展開(idx).サービス開始日時 = list月間展開(idx比較).サービス開始日時 AndAlso list月間展開(idx).サービス終了日時 = list月間展開(idx比較).サービス終了日時 AndAlso list月間展開(idx).FK_サービス事業所 = list月間展開(idx比較).FK_サービス事業所 Then
                                If idx = idx比較 Then is採用 = True
                                Exit For
                            End If
                        End If
                    Next
                    If is採用 Then m請求計算情報.初期化直後_月間プラン_リスト.Add(list月間展開(idx))
                Next

                For Each dat月間 As c月間DB_データ In m請求計算情報.初期化直後_月間プラン_リスト
                    dat月間.IsLoad = False
                Next

                ' True when at least one weekly or monthly row was carried. It marks the plan as
                ' 暫定 and later also becomes True if the medical copy changed anything.
                mIs前月からの複写直後でUpdateをTrueにする = Not (list週間.Count <= 0 AndAlso list福祉用具.Count <= 0)

                dataPlan = New c請求_月単位情報(mSelected利用者Key, 当月YM)
                With dataPlan
                    .更新キー = Guid.NewGuid().ToString()
                    .PK_XXメイン = keyPlan
                    .FK_利用者 = mSelected利用者Key
                    .XX_対象年月 = 当月YM
                    ' Is自社 is set from the month-end insurance card only when that card has an
                    ' insured number.
                    Dim 保険証_月末 As cCashHokensyo = 利用者情報.GetHokensyoInf(fc.d日付関係.月末(.XX_対象年月_Date), False, "")
                    If "" <> 保険証_月末.HihoNo Then .Is自社 = Not 保険証_月末.IsTajigyosyo
                    .XX_状態 = ""
                    If mIs前月からの複写直後でUpdateをTrueにする Then .XX_状態 = "暫定"
                    .ケアプラン_担当者コード = 担当者コード
                    .ケアプラン_担当者名 = 担当者名
                    .ケアプラン_専門員番号 = 専門員番号
                    .対象_13_緊急時訪問 = v13_緊急時訪問
                    .対象_13_特別管理 = v13_特別管理
                    .対象_13_特別管理加算区分 = v13_特別管理加算区分
                    .対象_63_緊急時訪問 = v63_緊急時訪問
                    .対象_63_特別管理 = v63_特別管理
                    .対象_63_特別管理加算区分 = v63_特別管理加算区分
                    .対象_16_訪問指導 = v16_訪問指導
                    .対象_61_訪問介護費区分 = v61_訪問介護費区分
                    ' Kind 76/77 values overwrite the new header only when non-empty, so otherwise
                    ' the header keeps whatever its constructor set.
                    If "" <> v76_緊急時訪問 Then .対象_76_緊急時訪問 = v76_緊急時訪問
                    If "" <> v76_特別管理 Then
                        .対象_76_特別管理 = v76_特別管理
                        .対象_76_特別管理加算区分 = v76_特別管理加算区分
                    End If
                    If "" <> v77_緊急時訪問 Then .対象_77_緊急時訪問 = v77_緊急時訪問
                    If "" <> v77_特別管理 Then
                        .対象_77_特別管理 = v77_特別管理
                        .対象_77_特別管理加算区分 = v77_特別管理加算区分
                    End If
                    If "" <> v77_医療訪問看護減算 Then .対象_77_医療訪問看護減算 = v77_医療訪問看護減算

                    ' Missing discharge dates fall back to the user's cached dates and are raised
                    ' to 保険証_月末(False) when earlier.
                    If mAdo.isNullDate(退院日_14) Then
                        退院日_14 = 利用者情報.S14_TaiinBi
                        If 退院日_14 < 保険証_月末(False) Then 退院日_14 = 保険証_月末(False)
                    End If
                    If mAdo.isNullDate(退院日_16) Then
                        退院日_16 = 利用者情報.S16_TaiinBi
                        If 退院日_16 < 保険証_月末(False) Then 退院日_16 = 保険証_月末(False)
                    End If
                    If mAdo.isNullDate(退院日_64) Then
                        退院日_64 = 利用者情報.S14_TaiinBi
                        If 退院日_64 < 保険証_月末(False) Then 退院日_64 = 保険証_月末(False)
                    End If
                    .対象_14_退院日 = 退院日_14
                    .対象_64_退院日 = 退院日_64
                    .対象_16_退院日 = 退院日_16

                    ' Priority strings are split and padded to three slots, so items(1) exists
                    ' even when the value is empty. They are rebuilt as office&c_kind only when an
                    ' office is present. Example: "A&c_13" is stored again as "A&c_13", while ""
                    ' leaves the field empty.
                    Dim items As String() = Split(Replace(自費_第一優先, "&c_", ","), ",")
                    .自費_第一優先_指定事業所番号 = ""
                    ReDim Preserve items(2)
                    If "" <> items(0) Then .自費_第一優先_指定事業所番号 = items(0) & "&c_" & items(1)
                    items = Split(Replace(自費_第二優先, "&c_", ","), ",")
                    .自費_第二優先_指定事業所番号 = ""
                    ReDim Preserve items(2)
                    If "" <> items(0) Then .自費_第二優先_指定事業所番号 = items(0) & "&c_" & items(1)
                    items = Split(Replace(自費_第三優先, "&c_", ","), ",")
                    .自費_第三優先_指定事業所番号 = ""
                    ReDim Preserve items(2)
                    If "" <> items(0) Then .自費_第三優先_指定事業所番号 = items(0) & "&c_" & items(1)

                    ' Proration flags and days for kinds 61, 65, 66, 71, 73 and 75 are reset, so
                    ' the new month starts without proration.
                    .対象_61_給付単位_日割有無 = False
                    .対象_61_給付単位_日割1_開始日 = 0
                    .対象_61_給付単位_日割1_終了日 = 0
                    .対象_65_給付単位_日割有無 = False
                    .対象_65_給付単位_日割1_開始日 = 0
                    .対象_65_給付単位_日割1_終了日 = 0
                    .対象_66_給付単位_日割有無 = False
                    .対象_66_給付単位_日割1_開始日 = 0
                    .対象_66_給付単位_日割1_終了日 = 0
                    .対象_71_給付単位_日割有無 = False
                    .対象_71_給付単位_日割1_開始日 = 0
                    .対象_71_給付単位_日割1_終了日 = 0
                    .対象_73_給付単位_日割有無 = False
                    .対象_73_給付単位_日割1_開始日 = 0
                    .対象_73_給付単位_日割1_終了日 = 0
                    .対象_75_給付単位_日割有無 = False
                    .対象_75_給付単位_日割1_開始日 = 0
                    .対象_75_給付単位_日割1_終了日 = 0
                End With
            End With

            ' The medical copy runs on the same locked connection and new key, so it is committed
            ' or cancelled together with the rows above.
            oCopyManager.create医療_前月から複写可能のスケジュール(dataPlan, m請求計算情報_医療, m請求計算情報, ado, keyPlan)
            If oCopyManager.Is医療_更新あり Then mIs前月からの複写直後でUpdateをTrueにする = True
            oCopyManager.showH26年改正_3月から4月複写時の注意メッセージ()

            RetK = dataPlan
            is成功 = True
        Catch ex As Exception
            PropLog.ErrCatchMsg = "エラーにより、プランの作成に失敗しました - " & ex.Message & vbCr & ex.StackTrace
        Finally
            ' On success the lock is released normally. On failure it is cancelled and the key
            ' being built is logged, and RetK stays Nothing.
            If is成功 Then
                mLock.UnLockDB(ado, "", DateTime.MinValue)
            Else
                mLock.CancelLockDB(ado)
                PropLog.ExceptionLog("createプラン()： key=" & keyPlan & " ")
            End If
        End Try

        Return RetK
    End Function

End Class
