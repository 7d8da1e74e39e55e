' Saves the month's per-day addition and reduction settings from the list screen, then rewrites
' the matching plan rows, reruns billing and stores the month-wide event settings, all through one
' ado connection taken from a user-record lock. The in-memory rows in m利用者日付別_全利用者List feed every
' stage, and each row's Is更新あり flag decides which rows are written and which clients are
' recalculated. The selected service button supplies the service kind that filters the plan
' rewrite and the event record. The lock is cancelled when the save fails, and released with a
' cache reload when it succeeds.
Partial Public Class c実績管理_サービス提供_加算設定と表示
  Inherits c一覧表示_基本クラス

#Region " 同行加算自動作成 保存 "

  ''' <summary>
  ''' Saves the edited per-day addition settings for the target month under a user-record lock. It
  ''' then reruns billing for the changed clients and stores the month-wide settings. False is
  ''' returned for page 1 with no month chosen, and for an error inside the save, which is logged.
  ''' </summary>
  Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
    ' Becomes True only as the last step inside the Try, so the Finally block uses it to choose
    ' between cancelling and releasing the lock.
    Dim b保存成功 As Boolean = False

    '対象年月
    Dim c対象年月 As Date = Nothing
    ' Page 0 takes the month from the date clicked last, and page 1 from the month combo. On any
    ' other page c対象年月 stays Nothing, which is Date.MinValue.
    If 0 = mPageNo Then
      c対象年月 = fc.d日付関係.月初(mクリック直前_Date日付)
    End If
    If 1 = mPageNo Then
      ' This return comes before the lock is taken, so nothing has to be released here.
      If Me.クライアントForm.cmb基準年月.SelectedItem Is Nothing Then Return False
      c対象年月 = fc.d日付関係.月初(mクリック直前_Cmb対象年月日)
    End If
    ' The month start and this month-end date together bound the service-start range that the
    ' kind-17 update filters on.
    Dim c対象年月_Last As Date = fc.d日付関係.月末(c対象年月)

    ' Takes the list entry at the index of the first selected button. If no button is selected the
    ' value stays 0, and every later block guarded by 0 < nnサービス_ or 17 = nnサービス_ is skipped.
    Dim nnサービス_ As Integer = 0 '居宅あるいは地域密着
    For i As Integer = 0 To mサービス種類ボタンList.Length - 1
      If (mサービス種類ボタンList(i)._MyIs選択状態) Then
        nnサービス_ = m居宅_サービスList(i)
        Exit For
      End If
    Next

    '=======================================================

    'Lock
    Dim ado As cAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

    ' Every read and write below goes through the ado that the lock returned, so all of them
    ' happen while the lock is held.
    b保存成功 = False
    Try

      With ado

        ' csd gathers client keys for kind-13 rows that carry a death date. csp gathers
        ' main-record keys for kinds 14, 16 and 64, and csq gathers the update key of every listed
        ' row.
        Dim csd As New cSqlString
        Dim csp As New cSqlString
        Dim csq As New cSqlString
        For Each rowリスト利用者日付別 As c一覧_実績_加減算_日付別 In m利用者日付別_全利用者List
          ' csq covers every row, changed or not, so the query opens every monthly record behind
          ' the list. Only the changed rows get written.
          csq.Add(rowリスト利用者日付別.実績スケジュール.更新キー, "'", ",", "")
        Next
        Dim c対象者死亡日 As Date = Nothing

        ' Opens the records for update and matches each one back to its list row by 更新キー. The list
        ' is scanned linearly for each record.
        .GetRs_Update("T_実績管理_居宅_月間", csq.Text("更新キー", False, False))
        Do Until .EOF
          Dim b見つかった As Boolean = False

          Dim c更新キー As String = .GetString("更新キー")
          For Each rowリスト利用者日付別 As c一覧_実績_加減算_日付別 In m利用者日付別_全利用者List
            If c更新キー = rowリスト利用者日付別.実績スケジュール.更新キー Then

              ' Rows the user did not touch are skipped entirely. This leaves their records
              ' unchanged and keeps them out of csp and csd.
              If rowリスト利用者日付別.Is更新あり Then
                rowリスト利用者日付別.Save加減算オプション(ado)   'DB書き込み

                ' The kind is read as an integer. Kinds 14, 16 and 64 have their discharge dates
                ' copied later, and kind 13 with a death date ends the client's service later.
                Select Case fc.ToInt(rowリスト利用者日付別.実績スケジュール.対象_サービス種類, False)
                Case 14, 16, 64
                  csp.Add(rowリスト利用者日付別.実績メイン.PK_XXメイン, "'", ",", "")
                Case 13
                  If Not mAdo.isNullDate(rowリスト利用者日付別.死亡日) Then
                    csd.Add(rowリスト利用者日付別.cr.PK_Key, "'", ",", "")
                    c対象者死亡日 = rowリスト利用者日付別.死亡日
                  End If
                End Select

                ' Update runs after Save加減算オプション has written the row's fields through the same
                ' ado.
                .Update()
              End If
              Exit For
            End If
          Next
          .MoveNext()
        Loop

        ' Runs only when a changed row of kind 14, 16 or 64 exists. It copies all three
        ' discharge-date fields from the row's main record in one step.
        If csp.List.Length > 0 Then
          .GetRs_Update("T_実績管理_月単位情報", csp.Text("PK_実績_メイン", False, False))
          Do Until .EOF
            Dim sパラ As String = .GetString("PK_実績_メイン")
            For Each rowリスト利用者日付別 As c一覧_実績_加減算_日付別 In m利用者日付別_全利用者List
              If sパラ = rowリスト利用者日付別.実績メイン.PK_XXメイン Then
                .SetDate("対象_14_退院日", rowリスト利用者日付別.実績メイン.対象_14_退院日)
                .SetDate("対象_16_退院日", rowリスト利用者日付別.実績メイン.対象_16_退院日)
                .SetDate("対象_64_退院日", rowリスト利用者日付別.実績メイン.対象_64_退院日)
                .Update()
                Exit For
              End If
            Next
            .MoveNext()
          Loop
        End If

        'サービス終了 対象者マスタ
        If csd.List.Length > 0 Then
          ' The death date is checked again here because a client can have several rows, and only
          ' a row with a date may set the end date. The first such row wins.
          .GetRs_Update("M_利用者_個人", csd.Text("PK_利用者", False, False))
          Do Until .EOF
            Dim sパラ As String = .GetString("PK_利用者")
            For Each row利用者 As c一覧_実績_加減算_日付別 In m利用者日付別_全利用者List
              If sパラ = row利用者.cr.PK_Key AndAlso Not mAdo.isNullDate(row利用者.死亡日) Then
                .SetString("サービス終了理由", "4.死亡")
                .SetDate("サービス終了日", row利用者.死亡日)
                .Update()
                Exit For
              End If
            Next
            .MoveNext()
          Loop
        End If
      End With

      With ado

        ' Applies only when the selected service is 17. It sets the kind-17 mountain-area setting
        ' on every monthly record in the target month that belongs to this company's kind-17 or
        ' kind-67 office.
        If 17 = nnサービス_ Then
          Dim ss_ As String() = New String() {"T_実績管理_居宅_月間"}
          For i As Integer = 0 To ss_.Length - 1
            Dim s_ As String = ss_(i)
            Dim s_Filter As String = "[サービス開始日時] Between '" + fc.d日付関係.西暦YMD(c対象年月) + "' And '" + fc.d日付関係.月末_最終時間(c対象年月_Last) + "' And ((SubString([対象_サービス種類], 1, 2) = '17' And [FK_サービス事業所] = '" + mCashManager.認証適用後のサービス種類別自社FK_事業所List(17) + "') Or (SubString([対象_サービス種類], 1, 2) = '67' And [FK_サービス事業所] = '" + mCashManager.認証適用後のサービス種類別自社FK_事業所List(67) + "'))"
            For Each a In New SelectUpdate(s_, s_Filter, ado)
              With a
                .SetString("対象_XX_中山間地域事業所加算", mデータ_実績事象.中山間事業所(17))
                .Update()
              End With
            Next
          Next
        End If

      End With

      ' Plan rows are rewritten only when the update mode covers both plan and actual.
      If mスケジュールの更新方法 = enスケジュール更新方法.予定と実績の両方 Then

        '直値にしない(2007.05)
        Dim fil1 As String = ""
        ' Pairs each service with its prevention kind, for example 15 with 65. Any kind outside
        ' the list leaves nn地域密着 at 0.
        Dim nn地域密着 As Integer = 0
        Select Case nnサービス_
          Case 11 : nn地域密着 = 61
          Case 12 : nn地域密着 = 62
          Case 13 : nn地域密着 = 63
          Case 14 : nn地域密着 = 64
          Case 15 : nn地域密着 = 65
          Case 16 : nn地域密着 = 66
          Case 72 : nn地域密着 = 74
          Case 73 : nn地域密着 = 75
          Case 17 : nn地域密着 = 67
        End Select
        If 0 < nnサービス_ Then

          ' Builds the office filter. For example, with service 15 and both offices set it becomes
          ' " And ((kind='15' And office=A) Or (kind='65' And office=B))". With only the kind-65
          ' office it is " And ((kind='65' And office=B))", and with neither office it stays
          ' empty, so no service filter applies.
          If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(nnサービス_) Then
            fil1 = String.Format("(SubString([対象_サービス種類], 1, 2) = '{0}' And [FK_サービス事業所] = '{1}')", nnサービス_, mCashManager.認証適用後のサービス種類別自社FK_事業所List(nnサービス_))
          End If

          If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(nn地域密着) Then
            If "" <> fil1 Then
              fil1 = "(" + fil1 + " Or "
            Else
              fil1 = "("
            End If
            fil1 += String.Format("(SubString([対象_サービス種類], 1, 2) = '{0}' And [FK_サービス事業所] = '{1}')", nn地域密着, mCashManager.認証適用後のサービス種類別自社FK_事業所List(nn地域密着))
            fil1 += ")"
          End If

          If "" <> fil1 Then
            fil1 = " And " + fil1
          End If
        End If

        Dim csp対象年月 As New cSqlString
        ' Collects the plan keys for the target month whose status is provisional or confirmed.
        ' When none exist, the whole plan rewrite is skipped.
        For Each r予定スケジュール月間 In New SelectAll("T_予定管理_月単位情報", String.Format("[ケアプラン_対象年月] = '{0}' And ([ケアプラン_状態] = '暫定' Or [ケアプラン_状態] = '確定')", fc.d日付関係.西暦YM_Int(c対象年月)), "", ado)
          csp対象年月.Add(r予定スケジュール月間.GetString("PK_プラン_メイン"), True, "'", ",", "")
        Next

        If 0 < csp対象年月.List.Length Then

          Dim ssp_ As String() = New String() {"T_予定管理_居宅週間", "T_予定管理_居宅月間"}
          For Each s_ In ssp_

            ' Each weekly and monthly plan row of those plans, narrowed by fil1, is opened for
            ' update.
            For Each a In New SelectUpdate(s_, csp対象年月.Text("FK_プラン_メイン", False, False) + fil1, ado)

              Dim nn種類 As Integer = 0
              Dim サービスコード名前 As String = ""
              ' The row is loaded into a weekly or monthly data object only to read its service
              ' kind and code name. The weekly object also needs the target month set.
              If "T_予定管理_居宅週間" = s_ Then
                Dim r週_ As New c週間DB_データ
                r週_.LoadData_Ado(a)
                r週_._対象年月 = fc.d日付関係.西暦YM_Int(c対象年月)
                nn種類 = fc.ToInt(r週_.対象_サービス種類, False)
                サービスコード名前 = r週_.サービスコード名称
              Else
                Dim r月_ As New c月間DB_データ
                r月_.LoadData_Ado(a, en.プランまたは実績.プラン)
                nn種類 = fc.ToInt(r月_.対象_サービス種類, False)
                サービスコード名前 = r月_.サービスコード名称
              End If

              Dim s_サービス体制 As String = "対象_XX_サービス提供体制強化加算"
              Dim s_中山間 As String = "対象_XX_中山間地域事業所加算"
              Dim サービスコード名称 As String = ""
              Dim サービスコード As String = ""
              Dim サービスコード枝番 As String = ""
              ' Rows whose kind is in neither case are left untouched, because Update is only
              ' called inside the cases.
              Select Case nn種類
                Case 11
                  Dim s_身体生活 As String = "1.身体生活"
                  Dim s_訪問乗降 As String = "1.非該当"
                  Dim s_時間帯 As String = ""
                  Dim s_身体生活2 As String = ""
                  Dim s_同一建物 As String = ""
                  ' Kind-11 code flags come from substrings of the stored code name. The code is
                  ' then looked up again with the current Jisyo.
                  If 0 < InStr(サービスコード名前, "乗降") Then
                    s_身体生活 = "2.通院乗降"
                  End If
                  If 0 < InStr(サービスコード名前, "２級") Then
                    s_身体生活2 = "2.該当"
                  End If
                  If 0 < InStr(サービスコード名前, "同") Then
                    s_同一建物 = "2.該当"
                  End If
                  If 0 < InStr(サービスコード名前, "２人") Then
                    s_訪問乗降 = "2.該当"
                  End If
                  ' 深 is tested before 夜. A name containing 深夜 also contains 夜, so the order makes
                  ' it map to 深夜 and not 夜朝.
                  If 0 < InStr(サービスコード名前, "深") Then
                    s_時間帯 = "深夜"
                  ElseIf 0 < InStr(サービスコード名前, "夜") Then
                    s_時間帯 = "夜朝"
                  End If
                  Ver4対応_サービスコード.Get_11_ServiceCode(c対象年月, _
                        s_身体生活, サービスコード名前, _
                        s_訪問乗降, s_時間帯, _
                        mデータ_実績事象.Jisyo, _
                        s_身体生活2, _
                        s_同一建物, _
                        サービスコード, サービスコード名称, サービスコード枝番)
                  ' A kind-11 row is written only when the lookup returns a code. Otherwise the
                  ' row keeps its old values.
                  If "" <> サービスコード Then
                    a.SetString("対象_サービスコード", サービスコード)
                    a.SetString("対象_サービスコード名称", サービスコード名称)
                    a.SetString(s_中山間, mデータ_実績事象.中山間事業所(11))
                    a.Update()
                  End If
                Case 61, 12, 62, 13, 63, 14, 64, 15, 65, 16, 66, 72, 74, 17, 67, 73, 75

                  ' The service-system value is read at index nnサービス_, the selected service, and
                  ' not at nn種類. For example, a kind-65 row under selected service 15 gets service
                  ' 15's setting.
                  If 61 <> nn種類 AndAlso 17 <> nn種類 AndAlso 67 <> nn種類 Then
                    a.SetString(s_サービス体制, mデータ_実績事象.サービス提供体制強化(nnサービス_))
                  End If
                  If 61 = nn種類 OrElse 12 = nn種類 OrElse 62 = nn種類 OrElse 13 = nn種類 OrElse 63 = nn種類 OrElse 17 = nn種類 OrElse 67 = nn種類 Then
                    a.SetString(s_中山間, mデータ_実績事象.中山間事業所(nnサービス_))
                  End If
                  ' The day-care and multi-function kinds recompute their service code from the
                  ' code name currently stored in the row, the office details, the start and end
                  ' times, and the client's care level for the month.
                  If 15 = nn種類 OrElse 65 = nn種類 OrElse 16 = nn種類 OrElse 66 = nn種類 OrElse 72 = nn種類 OrElse 73 = nn種類 OrElse 74 = nn種類 OrElse 75 = nn種類 Then
                    サービスコード名前 = a.GetString("対象_サービスコード名称")

                    Dim cjiBASE As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(a.GetString("FK_サービス事業所"))
                    Dim c開始日 As Date = a.GetDate("サービス開始日時")
                    Dim c終了日 As Date = a.GetDate("サービス終了日時")
                    Dim set対象年月 As Date = c対象年月

                    Dim riy As cCashRiyosya = mCashManager.Get利用者情報(a.GetString("FK_利用者"))
                    Dim hok As cCashHokensyo = riy.GetHokensyoInf(set対象年月, True, "")

                    ' 延 in the name marks an extended stay. n日割 is 1 when the name contains 日割 and
                    ' -1 otherwise, so a name with 日割 passes 1.
                    Dim b延長 As Boolean = 0 < InStr(サービスコード名前, "延")
                    Dim n日割 As Integer = IIf(0 < InStr(サービスコード名前, "日割"), 1, -1)

                    Dim s_Level As String = hok.Yokaigodo
                    If 15 = nn種類 Then
                      Ver4対応_サービスコード.Get_15_ServiceCode(mデータ_実績事象.Jisyo, b延長, s_Level, c開始日, c終了日, _
                                                          サービスコード名称, サービスコード, サービスコード枝番, cjiBASE.詳細_通所介護_施設区分(set対象年月), cjiBASE.詳細_通所介護_大規模事業所(set対象年月))
                    ElseIf 65 = nn種類 Then
                      Ver4対応_サービスコード.Get_65_ServiceCode(s_Level, mデータ_実績事象.Jisyo, n日割, c開始日, c終了日, _
                          サービスコード名称, サービスコード, サービスコード枝番)
                    ElseIf 16 = nn種類 Then
                      Ver4対応_サービスコード.Get_16_ServiceCode(mデータ_実績事象.Jisyo, b延長, s_Level, c開始日, c終了日, _
                                                          サービスコード名称, サービスコード, サービスコード枝番, cjiBASE.詳細_通所リハ_施設区分(set対象年月), cjiBASE.詳細_通所リハ_施設区分_病院または老健)
                    ElseIf 66 = nn種類 Then
                      Ver4対応_サービスコード.Get_66_ServiceCode(s_Level, mデータ_実績事象.Jisyo, n日割, c開始日, c終了日, _
                          サービスコード名称, サービスコード, サービスコード枝番, cjiBASE.詳細_介護予防通所リハ_施設区分_病院または老健)
                    ElseIf 72 = nn種類 Then
                      Ver4対応_サービスコード.Get_72_ServiceCode(mデータ_実績事象.Jisyo, b延長, s_Level, c開始日, c終了日, _
                                                          サービスコード名称, サービスコード, サービスコード枝番, cjiBASE.詳細_地域密着通所介護_施設区分)
                    ElseIf 74 = nn種類 Then
                      Ver4対応_サービスコード.Get_74_ServiceCode(mデータ_実績事象.Jisyo, b延長, s_Level, c開始日, c終了日, _
                                                          サービスコード名称, サービスコード, サービスコード枝番, cjiBASE.詳細_介護予防地域密着通所介護_施設区分)
                    ElseIf 73 = nn種類 Then
                      ' For kinds 73 and 75, 過疎 is always passed as False, while 過少 and 同一建物 come
                      ' from the name.
                      Dim b過少 As Boolean = 0 < InStr(サービスコード名前, "過少")
                      Dim b過疎 As Boolean = False
                      Dim b同一建物 As Boolean = 0 < InStr(サービスコード名前, "同")
                      Ver4対応_サービスコード.Get_73_ServiceCode(b過疎, _
                            s_Level, mデータ_実績事象.Jisyo, n日割, c開始日, c終了日, _
                                                          b過少, b同一建物, _
                            サービスコード名称, サービスコード, サービスコード枝番)
                    ElseIf 75 = nn種類 Then
                      Dim b過少 As Boolean = 0 < InStr(サービスコード名前, "過少")
                      Dim b過疎 As Boolean = False
                      Dim b同一建物 As Boolean = 0 < InStr(サービスコード名前, "同")
                      Ver4対応_サービスコード.Get_75_ServiceCode(b過疎, _
                            s_Level, mデータ_実績事象.Jisyo, n日割, c開始日, c終了日, _
                                                          b過少, b同一建物, _
                            サービスコード名称, サービスコード, サービスコード枝番)
                    End If

                    ' The code and name are overwritten only when a code was found. The other
                    ' fields set above are saved either way.
                    If "" <> サービスコード Then
                      a.SetString("対象_サービスコード", サービスコード)
                      a.SetString("対象_サービスコード名称", サービスコード名称)
                    End If

                    ' Only weekly plan rows store the event value in 減算指定.
                    If "T_予定管理_居宅週間" = s_ Then
                      a.SetString("対象_XX_減算指定", mデータ_実績事象.Jisyo)
                    End If
                  End If

                  ' This runs for every kind in this case, including 14 and 64, which only get the
                  ' service-system value.
                  a.Update()
              End Select
            Next
          Next

        End If

      End If

      '---------------------------------------------------------------------------------
      '「月間実績明細」を、利用者単位ごとに有無チェックする
      '---------------------------------------------------------------------------------
      Dim d請求計算対象月 As Date = Nothing
      ' Only clients with changed rows are queued for billing. The billing month comes from the
      ' last changed row's service start, so it stays Nothing when no row changed.
      Dim csl請求計算対象利用者 As New cSqlString
      For Each row月間実績明細 As c一覧_実績_加減算_日付別 In m利用者日付別_全利用者List

        'Update判断
        If row月間実績明細.Is更新あり = False Then
          Continue For
        End If

        csl請求計算対象利用者.Add(row月間実績明細.実績スケジュール.FK_利用者, True, "", ",", "")
        d請求計算対象月 = fc.d日付関係.月初(row月間実績明細.実績スケジュール.サービス開始日時)

      Next

      '計算のみ更新
      Dim frm進行状況 As d請求計算_進行状況 = Nothing
      ' Billing errors are shown and swallowed, so they do not fail the save. The Finally block
      ' always closes the progress form and re-enables the client form.
      Try
        クライアントForm.Enabled = False
        クライアントForm.Cursor = Cursors.WaitCursor

        frm進行状況 = New d請求計算_進行状況
        frm進行状況.Show()

        ' The client list and month gathered above decide which billing is recalculated.
        Me.calc請求計算(csl請求計算対象利用者.List, d請求計算対象月, frm進行状況)

      Catch ex As Exception
        MsgBox("請求計算でエラーが発生しました。" & " - " & ex.Message & vbCr & ex.StackTrace)
      Finally
        If frm進行状況 IsNot Nothing Then
          frm進行状況.Close()
        End If

        クライアントForm.Cursor = Cursors.Default
        クライアントForm.Enabled = True
      End Try

      '事象管理
      If Me.mスケジュールの更新方法 <> enスケジュール更新方法.なし Then

        ' Stores the month-wide event settings for the selected service in one record, keyed by
        ' 対象日 and the service's regular or prevention flag.
        If 0 < nnサービス_ Then
          Dim b存在 As Boolean = False
          Dim fil1 As String = ""
          Select Case nnサービス_
            Case 11 : fil1 = " And ([種類11_訪問介護] = '1' Or [種類61_介護予防訪問介護] = '1')"
            Case 12 : fil1 = " And ([種類12_訪問入浴] = '1' Or [種類62_介護予防訪問入浴] = '1')"
            Case 13 : fil1 = " And ([種類13_訪問看護] = '1' Or [種類63_介護予防訪問看護] = '1')"
            Case 14 : fil1 = " And ([種類14_訪問リハ] = '1' Or [種類64_介護予防訪問リハ] = '1')"
            Case 15 : fil1 = " And ([種類15_通所介護] = '1' Or [種類65_介護予防通所介護] = '1')"
            Case 16 : fil1 = " And ([種類16_通所リハ] = '1' Or [種類66_介護予防通所リハ] = '1')"
            Case 72 : fil1 = " And ([種類72_地域密着通所介護] = '1' Or [種類74_介護予防地域密着通所介護] = '1')"
            Case 73 : fil1 = " And ([種類73_小規模多機能] = '1' Or [種類75_介護予防小規模多機能] = '1')"
            Case 17 : fil1 = " And ([種類17_用具貸与] = '1' Or [種類67_介護予防用具貸与] = '1')"
          End Select

          ' The loop only tests whether a matching record exists and stops at the first one.
          For Each row月間事象 In New SelectUpdate("T_実績管理_月単位_加減算情報", String.Format("[対象日] = '{0}' {1}", mデータ_実績事象.TaisyoBi, fil1), ado)
            b存在 = True
            Exit For
          Next

          ' row月間 is the same ado, so the reads and writes below act on the record the ado is
          ' positioned at. When nothing matched, that is a newly appended record with a fresh GUID
          ' key and the target day.
          Dim row月間 As cAdo = ado
          Dim b更新 As Boolean = False
          If Not b存在 Then
            row月間.Append()
            row月間.SetString("更新キー", System.Guid.NewGuid.ToString)
            row月間.SetDate("対象日", mデータ_実績事象.TaisyoBi)
            b更新 = True
          End If

          ' Each case compares the stored value with the current setting. On a difference it
          ' writes the value and sets both the regular and prevention flags to "1".
          Select Case nnサービス_
            Case 11
              If row月間.GetString("事象") <> mデータ_実績事象.Jisyo Then
                row月間.SetString("事象", mデータ_実績事象.Jisyo)
                row月間.SetString("種類11_訪問介護", "1")
                row月間.SetString("種類61_介護予防訪問介護", "1")
                b更新 = True
              End If
              If row月間.GetString("種類11_中山間事業所") <> mデータ_実績事象.中山間事業所(11) Then
                row月間.SetString("種類11_中山間事業所", mデータ_実績事象.中山間事業所(11))
                row月間.SetString("種類11_訪問介護", "1")
                row月間.SetString("種類61_介護予防訪問介護", "1")
                b更新 = True
              End If

            Case 12
              If row月間.GetString("種類12_サービス提供体制強化") <> mデータ_実績事象.サービス提供体制強化(12) Then
                row月間.SetString("種類12_サービス提供体制強化", mデータ_実績事象.サービス提供体制強化(12))
                row月間.SetString("種類12_訪問入浴", "1")
                row月間.SetString("種類62_介護予防訪問入浴", "1")
                b更新 = True
              End If

              If row月間.GetString("種類12_中山間事業所") <> mデータ_実績事象.中山間事業所(12) Then
                row月間.SetString("種類12_中山間事業所", mデータ_実績事象.中山間事業所(12))
                row月間.SetString("種類12_訪問入浴", "1")
                row月間.SetString("種類62_介護予防訪問入浴", "1")
                b更新 = True
              End If

            Case 13
              If row月間.GetString("種類13_サービス提供体制強化") <> mデータ_実績事象.サービス提供体制強化(13) Then
                row月間.SetString("種類13_サービス提供体制強化", mデータ_実績事象.サービス提供体制強化(13))
                row月間.SetString("種類13_訪問看護", "1")
                row月間.SetString("種類63_介護予防訪問看護", "1")
                b更新 = True
              End If

              If row月間.GetString("種類13_中山間事業所") <> mデータ_実績事象.中山間事業所(13) Then
                row月間.SetString("種類13_中山間事業所", mデータ_実績事象.中山間事業所(13))
                row月間.SetString("種類13_訪問看護", "1")
                row月間.SetString("種類63_介護予防訪問看護", "1")
                b更新 = True
              End If

            Case 14
              If row月間.GetString("種類14_サービス提供体制強化") <> mデータ_実績事象.サービス提供体制強化(14) Then
                row月間.SetString("種類14_サービス提供体制強化", mデータ_実績事象.サービス提供体制強化(14))
                row月間.SetString("種類14_訪問リハ", "1")
                row月間.SetString("種類64_介護予防訪問リハ", "1")
                b更新 = True
              End If

            Case 15
              If row月間.GetString("種類15_サービス提供体制強化") <> mデータ_実績事象.サービス提供体制強化(15) Then
                row月間.SetString("種類15_サービス提供体制強化", mデータ_実績事象.サービス提供体制強化(15))
                row月間.SetString("種類15_通所介護", "1")
                row月間.SetString("種類65_介護予防通所介護", "1")
                b更新 = True
              End If
              If row月間.GetString("事象") <> mデータ_実績事象.Jisyo Then
                row月間.SetString("事象", mデータ_実績事象.Jisyo)
                row月間.SetString("種類15_通所介護", "1")
                row月間.SetString("種類65_介護予防通所介護", "1")
                b更新 = True
              End If

            Case 16
              If row月間.GetString("種類16_サービス提供体制強化") <> mデータ_実績事象.サービス提供体制強化(16) Then
                row月間.SetString("種類16_サービス提供体制強化", mデータ_実績事象.サービス提供体制強化(16))
                row月間.SetString("種類16_通所リハ", "1")
                row月間.SetString("種類66_介護予防通所リハ", "1")
                b更新 = True
              End If
              If row月間.GetString("事象") <> mデータ_実績事象.Jisyo Then
                row月間.SetString("事象", mデータ_実績事象.Jisyo)
                row月間.SetString("種類16_通所リハ", "1")
                row月間.SetString("種類66_介護予防通所リハ", "1")
                b更新 = True
              End If

            Case 72
              If row月間.GetString("種類72_サービス提供体制強化") <> mデータ_実績事象.サービス提供体制強化(72) Then
                row月間.SetString("種類72_サービス提供体制強化", mデータ_実績事象.サービス提供体制強化(72))
                row月間.SetString("種類72_地域密着通所介護", "1")
                row月間.SetString("種類74_介護予防地域密着通所介護", "1")
                b更新 = True
              End If
              If row月間.GetString("事象") <> mデータ_実績事象.Jisyo Then
                row月間.SetString("事象", mデータ_実績事象.Jisyo)
                row月間.SetString("種類72_地域密着通所介護", "1")
                row月間.SetString("種類74_介護予防地域密着通所介護", "1")
                b更新 = True
              End If
            Case 73
              If row月間.GetString("種類73_サービス提供体制強化") <> mデータ_実績事象.サービス提供体制強化(73) Then
                row月間.SetString("種類73_サービス提供体制強化", mデータ_実績事象.サービス提供体制強化(73))
                row月間.SetString("種類73_小規模多機能", "1")
                row月間.SetString("種類75_介護予防小規模多機能", "1")
                b更新 = True
              End If
              If row月間.GetString("事象") <> mデータ_実績事象.Jisyo Then
                row月間.SetString("事象", mデータ_実績事象.Jisyo)
                row月間.SetString("種類73_小規模多機能", "1")
                row月間.SetString("種類75_介護予防小規模多機能", "1")
                b更新 = True
              End If
            Case 17
              If row月間.GetString("種類17_中山間事業所") <> mデータ_実績事象.中山間事業所(17) Then
                row月間.SetString("種類17_中山間事業所", mデータ_実績事象.中山間事業所(17))
                row月間.SetString("種類17_用具貸与", "1")
                row月間.SetString("種類67_介護予防用具貸与", "1")
                b更新 = True
              End If

          End Select
          ' Update runs only for a new record or a changed value, so an unchanged setting writes
          ' nothing.
          If b更新 Then
            row月間.Update()
          End If
          row月間 = Nothing
        End If
        '=============================================================================================================
      End If

      ' Stores the shared event settings through the same locked ado before the success flag is
      ' set.
      mCashManager.Update管理情報_実績事象(ado)

      ' Change flags are cleared only after every write has succeeded. After a failure the edits
      ' stay pending for the next save.
      For Each row月間実績明細 As c一覧_実績_加減算_日付別 In m利用者日付別_全利用者List
        row月間実績明細.Is更新あり = False
      Next
      b保存成功 = True

    Catch ex As Exception
      ' The error text is kept for the exception log written in the Finally block. The function
      ' then returns False.
      PropLog.ErrCatchMsg = ex.Message + vbCr + ex.StackTrace()
    Finally

      ' A failed save cancels the lock. A successful save releases it and reloads the cache so
      ' later reads see the new data.
      If Not b保存成功 Then
        mLock.CancelLockDB(ado)
      Else
        mLock.UnLockDB(ado, "", Date.MinValue)
        mCashManager.ReloadCashData(False)
      End If

      If Not b保存成功 Then
        PropLog.ExceptionLog("サービス提供モード 実績 加減算設定:データ保存")
      End If
    End Try

    'キャッシュデータの整合性をチェック
    mCashManager.自動キャッシュ更新()

    ' The cache check above runs even after a failure. The save button and the IsUpdate flag are
    ' reset only on success.
    If Not b保存成功 Then Return False
    SetForm保存ボタン(False)
    Me.IsUpdate = False
    ' The update mode is reset to none once the save succeeded.
    mスケジュールの更新方法 = enスケジュール更新方法.なし

    Return True

  End Function

#End Region

End Class
