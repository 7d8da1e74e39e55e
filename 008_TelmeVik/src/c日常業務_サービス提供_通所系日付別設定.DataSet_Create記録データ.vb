' Loads every record needed to show day-service data for one date into shared lists, which the
' per-client find functions then read. The lists are cleared first and then filled table by table
' through one connection. Attendance, notes, vitals, bathing, meals and excretion are read for the
' whole day. Monthly plan info gives the plan keys that limit the weekly and planned schedules,
' and the office and service-type filter limits the planned, weekly and actual ones. Functional
' training plans, their details and the training records come last, because the final step needs
' the actual schedules and the plans.
Option Strict Off
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices

Partial Public Class c日常業務_サービス提供_通所系日付別設定
    Inherits c一覧表示_基本クラス

    Partial Public Class c通所系日付別設定DataSet


        ''' <summary>
        ''' Each query adds to a shared list. Weekly, planned and actual schedules are sorted after
        ''' loading, so the find functions that take the first match per client depend on that
        ''' order.
        ''' </summary>
        Public Shared Sub s_Create記録データ_リスト(ByVal i対象年月日 As Date)
            Dim cmdTmp As SelectAll
            Dim cmd As cAdo
            Dim SQL, SQLサービス事業所限定, SQL検索日, SQL検索日_排泄 As String
            Dim SQL検索期間_開始 As String
            Dim SQL検索期間_終了 As String

            ' The lists are only appended to below, so without this clear a second call would mix
            ' in the previous date's rows.
            s_Clear記録データ_リスト()

            cmd = AdoObj_Seq

            ' The period runs from the day's date string, read as midnight, to the same day at
            ' 23:59:59. A Between on record times therefore covers exactly that one day.
            SQL検索日 = d日付関係.西暦YMD(i対象年月日)
            SQL検索日_排泄 = SQL検索日
            SQL検索期間_開始 = SQL検索日_排泄
            SQL検索期間_終了 = d日付関係.西暦YMDHMS(CDate(SQL検索日_排泄 & " 23:59:59"))

            '★---出欠席記録
            SQL = mV4_Ado.SQL_検索_日時を年月日で絞込み("対象年月日", i対象年月日)
            ' Attendance rows come newest first, by record time and then by creation info.
            cmdTmp = New SelectAll(cデータ_サービス開始終了記録._TBL名, SQL, "[記録日時] desc, [レコード作成情報] desc", cmd)
            For Each cmdRow As cAdo In cmdTmp
                Dim イメージデータTmp As New cデータ_サービス開始終了記録
                イメージデータTmp.LoadData_Ado(cmdRow)
                _p対象年月日_出欠席記録_リスト.Add(イメージデータTmp)
            Next
            '★---出欠席記録 ここまで


            Dim SQLおたより帳 As String
            ' The date is written straight into a quoted literal, in the same form as the other
            ' date filters.
            SQLおたより帳 = "[対象年月日] = '" & d日付関係.西暦YMD(i対象年月日) & "'"
            cmdTmp = New SelectAll(cデータ_おたより帳._TBL名, SQLおたより帳, "", cmd)
            For Each cmdRow As cAdo In cmdTmp
                Dim cDataTmpおたより As New cデータ_おたより帳
                cDataTmpおたより.LoadData_Ado(cmdRow)
                _pおたより帳データ_リスト.Add(cDataTmpおたより)
            Next

            '★---バイタル　ここから
            cmdTmp = New SelectAll("T_日常業務_バイタル",
                                   String.Format("[記録日時] Between '{0}' And '{1}'", SQL検索期間_開始, SQL検索期間_終了), "[記録日時]", cmd)
            For Each cmdRow As cAdo In cmdTmp
                Dim イメージデータTmp As New cデータ_バイタル
                イメージデータTmp.LoadData_Ado(cmdRow)
                _p対象年月日_バイタル記録_リスト.Add(イメージデータTmp)
            Next
            '★---バイタル　ここまで

            '★---入浴記録　ここから
            cmdTmp = New SelectAll("T_日常業務_入浴記録",
                                   String.Format("[対象年月日] = '{0}'", SQL検索日), "", cmd)
            For Each cmdRow As cAdo In cmdTmp
                Dim イメージデータTmp As New cデータ_入浴記録
                イメージデータTmp.LoadData_Ado(cmdRow)
                _p対象年月日_入浴記録_リスト.Add(イメージデータTmp)
            Next
            '★---入浴記録　ここまで

            '★---食事摂取——ここから
            cmdTmp = New SelectAll("T_日常業務_食事摂取記録",
                                       String.Format("[対象年月日] = '{0}'", SQL検索日), "", cmd)
            For Each cmdRow As cAdo In cmdTmp
                Dim イメージデータTmp As New cデータ_食事摂取
                イメージデータTmp.LoadData_Ado(cmdRow)
                _p対象年月日_食事摂取記録_リスト.Add(イメージデータTmp)
            Next
            '★---食事摂取　ここまで

            '★---排泄　開始
            cmdTmp = New SelectAll("T_日常業務_排泄記録",
                                        String.Format("[記録日時] Between '{0}' And '{1}'", SQL検索期間_開始, SQL検索期間_終了), "", cmd)
            For Each cmdRow As cAdo In cmdTmp

                Dim イメージデータTmp As New cデータ_排泄管理
                イメージデータTmp.LoadData_Ado(cmdRow)
                _p対象年月日_排泄記録_リスト.Add(イメージデータTmp)
            Next
            '★---排泄　ここまで


            Dim cPk値 As New cSqlString
            ' Reads the target month's plan info, leaving out the '試算' state. Each plan key is
            ' kept with an extra value: "2.あり" when 対象_16_訪問指導 is non-empty, otherwise "1.なし".
            cmdTmp = New SelectAll("T_予定管理_月単位情報",
                                   String.Format("[ケアプラン_対象年月] = '{0}' And [ケアプラン_状態] <> '試算'", d日付関係.西暦YM_Int(i対象年月日)), "", cmd)
            For Each cmdRow As cAdo In cmdTmp
                Dim cPk値Tmp As New c請求_月単位情報("", 0)
                cPk値Tmp.LoadData_Ado(cmdRow, en.プランまたは実績.プラン)
                cPk値.Add(cPk値Tmp.PK_XXメイン, True, "'", ",",
                          CStr(IIf("" <> cPk値Tmp.対象_16_訪問指導, "2.あり", "1.なし")))

            Next

            '★---週間DB取得 ここから
            '設定時間によってソートの可能性があるため、一度DB_Scheduleテーブルを検索し対象利用者に対するデータを作成する。
            Dim 曜日 As String

            ' True includes types 16 and 66. An empty result means the user may see no service
            ' type here.
            SQL = f_MakeSQL_自社サービス種類と事業所(True)


            ' Weekly and planned schedules load only when there is a filter and at least one plan
            ' key. Otherwise both lists stay empty.
            If "" <> SQL AndAlso Not cPk値.IsEmpty Then
                曜日 = d日付関係.曜日_String(i対象年月日)


                ' Rows must match the filter, one of the collected plan keys, and the weekday
                ' string of the target date.
                For Each cmdRow As cAdo In New SelectAll("T_予定管理_居宅週間", String.Format("{0} {1} And [対象_曜日] = '{2}'", SQL, cPk値.Text("FK_プラン_メイン", True, False), 曜日), "", cmd)
                    Dim cDbData As New c週間DB_データ
                    cDbData.LoadData_Ado(cmdRow)

                    ' A non-insurance row is kept only when its registered service is marked for
                    ' this screen. The empty True branch falls through and the row is added.
                    If 99 = cDbData.Intサービス種類 Then
                        Select Case mCashManager.Get保険外サービス情報(cDbData.対象_99_保険外コード).通所日付別で表示対象とする
                            Case True
                            Case Else
                                Continue For
                        End Select
                    End If

                    ' Weekly rows carry no month, so the target month is set here.
                    cDbData._対象年月 = d日付関係.西暦YM_Int(i対象年月日)

                    ' A negative index means the plan key has no monthly info, and the flag is
                    ' then left as loaded.
                    Dim ix As Integer = cPk値.FindIndex(cDbData.FK_プラン_メイン)
                    If 0 <= ix Then cDbData.対象_16_月１回_訪問指導 = cPk値.ExtraList(ix)

                    _p対象曜日_週間スケジュール_リスト.Add(cDbData)

                Next
                ' Sorts ascending with the shared comparer. f_find週間スケジュール returns the first row
                ' per client, so this order decides which row wins.
                _p対象曜日_週間スケジュール_リスト.Sort(New cCashComparer(Of c週間DB_データ)(en.ソート順.昇順))
                '★---週間DB取得 ここまで

                '★---予定DB取得

                For Each cmdRow As cAdo In New SelectAll("T_予定管理_居宅月間", String.Format("{0} {1} And [サービス開始日時] Between '{2}' And '{3}'", SQL, cPk値.Text("FK_プラン_メイン", True, False), SQL検索期間_開始, SQL検索期間_終了), "", cmd)

                    Dim cDbData予定 As New c月間DB_データ
                    cDbData予定.LoadData_Ado(cmdRow, en.プランまたは実績.プラン)
                    If 99 = cDbData予定.Intサービス種類 Then
                        Select Case mCashManager.Get保険外サービス情報(cDbData予定.対象_99_保険外コード).通所日付別で表示対象とする
                            Case True
                            Case Else
                                Continue For
                        End Select
                    End If

                    Dim ix As Integer = cPk値.FindIndex(cDbData予定.FK_XXメイン)
                    If 0 <= ix Then cDbData予定.対象_16_月１回_訪問指導 = cPk値.ExtraList(ix)

                    _p対象年月日_予定スケジュール_リスト.Add(cDbData予定)
                Next
                '★---予定DB取得 ここまで

                _p対象年月日_予定スケジュール_リスト.Sort(New cCashComparer(Of c月間DB_データ)(en.ソート順.昇順))
            End If

            '★---実績DB取得
            If "" = SQL Then
                ' With no filter, no actual rows load and only a message is shown. The wording
                ' depends on whether day services are in the authentication.
                If m認証.Is認証_通所系サービスあり Then
                    MsgBox("ユーザー「" & PropRes.LoginUserName & "」さんはこの画面に対する権限がありません。")
                Else
                    MsgBox("「通所介護」「認知症対応型通所介護」のいずれのサービスも自社に指定されていません。")
                End If
            Else
                ' Unlike the weekly and planned queries, actual rows are not limited to the
                ' collected plan keys.
                For Each cmdRow As cAdo In New SelectAll("T_実績管理_居宅_月間", SQL & " And [サービス開始日時] Between '" & SQL検索期間_開始 & "' And '" & SQL検索期間_終了 & "'", "", cmd)
                    Dim cDbData As New c月間DB_データ
                    cDbData.LoadData_Ado(cmdRow, en.プランまたは実績.実績)
                    If 99 = cDbData.Intサービス種類 Then
                        Select Case mCashManager.Get保険外サービス情報(cDbData.対象_99_保険外コード).通所日付別で表示対象とする
                            Case True
                            Case Else
                                Continue For
                        End Select
                    End If
                    _p対象年月日_実績スケジュール_リスト.Add(cDbData)
                Next

                '月間情報を取得する。ワークフローにより加算を算定する／しないを設定した場合、DB_Scheduleに反映されないため、ここで対応する。
                If 0 < InStr(SQL, "'16'") Then
                    For Each cmdRow As cAdo In New SelectAll("T_実績管理_月単位情報", String.Format("[実績_対象年月] = '{0}' ", d日付関係.西暦YM_Int(i対象年月日)), "", cmd)
                        Dim PK値 As String = cmdRow.GetString("PK_実績_メイン")
                        Dim 訪問指導S As String = cmdRow.GetString("対象_16_訪問指導")
                        For Each DBデータ実績 As c月間DB_データ In _p対象年月日_実績スケジュール_リスト
                            If DBデータ実績.FK_XXメイン = PK値 Then
                                DBデータ実績.対象_16_月１回_訪問指導 = IIf("" <> 訪問指導S, "2.あり", "1.なし")
                                Exit For
                            End If
                        Next
                    Next

                End If

                ' f_find実績スケジュール also takes the first match, so this sort decides which actual row
                ' a client gets.
                _p対象年月日_実績スケジュール_リスト.Sort(New cCashComparer(Of c月間DB_データ)(en.ソート順.昇順))
            End If
            '★---実績DB取得 ここまで


            '★　機能訓練計画書取得 ここから
            For Each cmdRow As cAdo In New SelectAll(cデータ_提供サービス計画_機能訓練計画01_基本.TBL_NAME, String.Format("'{0}' Between [開始日] And COALESCE([終了日], '2099-12-31')", SQL検索日), "", cmd)
                Dim cData新機能訓練 As New cデータ_提供サービス計画_機能訓練計画01_基本(cmdRow)
                _p対象年月日_機能訓練計画書_リスト.Add(cData新機能訓練)


            Next
            ' Details are loaded in a second pass per plan, ordered by 表示SEQ番号.
            For Each cData新機能訓練詳細 As cデータ_提供サービス計画_機能訓練計画01_基本 In _p対象年月日_機能訓練計画書_リスト
                cData新機能訓練詳細.mListデータ_詳細.LoadData(cmd, String.Format("[FK_機能訓練計画書_基本] = {0}", cData新機能訓練詳細.PK_機能訓練計画書_基本), "表示SEQ番号")
            Next

            '★　機能訓練計画書　ここまで


            '★---機能訓練記録
            _p対象年月日_機能訓練記録_リスト = cデータ_機能訓練記録01_基本.f_Make利用者_機能訓練記録_基本と詳細リスト("", i対象年月日)


            ' This call receives the actual schedules, the plans and the records together, so it
            ' must come after all three are loaded.
            cデータ_機能訓練記録01_基本.f_Make機能訓練計画書から空の機能訓練記録を作成(i対象年月日, _p対象年月日_実績スケジュール_リスト, _p対象年月日_機能訓練計画書_リスト, _p対象年月日_機能訓練記録_リスト)

            '★---機能訓練記録　ここまわ

        End Sub

    End Class

End Class
