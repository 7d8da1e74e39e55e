' Recalculates one month's billing for each selected user and writes the recalculated unit-count
' rows back to the database, while a progress dialog shows which user is being processed and can
' stop the run. For each user, the billing object is loaded, its schedules are turned into a
' provision-slip list and an attached-table list, amounts are summed, and then only rows belonging
' to the company's own facility for that service type are saved. The class also restores a
' comma-separated per-user history list, and it reports which shared list a page shows.
Partial Public Class c実績管理_サービス提供_加算設定と表示
    Inherits c一覧表示_基本クラス

    Private Sub calc請求計算(ByVal iFK_利用者List As String(), ByVal i対象年月_1日 As Date, ByVal dlg As d請求計算_進行状況)
        Dim s対象年月 As String = fc.d日付関係.和暦YM(i対象年月_1日, False) & "分"
        Dim cnt As Integer
        Dim iFK_利用者 As String
        Dim riyo As c請求_利用者情報
        Dim cr As cCashRiyosya
        Dim cn As cCashHokensyo
        Dim iオプション As en.請求_初期DB読込み_オプション
        Dim iTable名List As List(Of String)
        Dim iプランまたは実績List As List(Of en.プランまたは実績)
        Dim i単位数管理List As List(Of List(Of c単位数管理DB_データ))
        Dim i月単位情報List As List(Of c請求_月単位情報)
        Dim i月間スケジュールList As List(Of List(Of c月間DB_データ))
        Dim i単位数管理 As List(Of c単位数管理DB_データ)
        With dlg.pbar進行状況
            .Value = .Minimum
            .Maximum = iFK_利用者List.Length
            .Refresh()
        End With
        With dlg
            .lblMsg.Text = ""
            .lblMsg.Refresh()
        End With

        ' Cancellation is checked after the user's cache data is fetched but before the counter
        ' rises, so the label never names a user who is skipped.
        For Each iFK_利用者 In iFK_利用者List
            riyo = New c請求_利用者情報(en.請求計算方式.利用提供票別表_方式)
            cr = mCashManager.Get利用者情報(iFK_利用者)
            cn = cr.GetHokensyoInf(i対象年月_1日, False, "")
            If dlg.Is強制終了 Then
                Exit For
            End If
            cnt = cnt + 1
            With dlg
                .lblMsg.Text = s対象年月 & " (" _
                    & fc.s文字関係.To文字列_半角文字数桁固定(CStr(cnt), 3, False) & "/" & fc.s文字関係.To文字列_半角文字数桁固定(CStr(dlg.pbar進行状況.Maximum), 3, False) & ")  " _
                    & cr.simei & " さんを計算中です..."
                .lblMsg.Refresh()
                ' Math.Min keeps the bar value inside its range even if the counter runs past the
                ' user count.
                .pbar進行状況.Value = Math.Min(cnt, .pbar進行状況.Maximum)
                .pbar進行状況.Refresh()
                ' Yielding here lets the dialog repaint and lets a cancel request set the
                ' forced-termination flag before the next user.
                fc._DoEvents()
            End With
            riyo.請求年月_月初 = i対象年月_1日
            iオプション = en.請求_初期DB読込み_オプション.暫定または確定の実績のみ
            ' When plans and actuals are both updated, everything is loaded. Otherwise only
            ' provisional or confirmed actuals are loaded.
            If mスケジュールの更新方法 = enスケジュール更新方法.予定と実績の両方 Then
                iオプション = en.請求_初期DB読込み_オプション.暫定または確定の全てのデータ
            End If
            riyo.InitLoad(iFK_利用者, riyo.請求年月_月初, iオプション, True)

            riyo.Make公費情報(riyo.請求年月_月末, Nothing)
            riyo.Make負担額減額(riyo.請求年月_月末, Nothing)

            iプランまたは実績List = New List(Of en.プランまたは実績)
            iプランまたは実績List.Add(en.プランまたは実績.実績)
            i月間スケジュールList = New List(Of List(Of c月間DB_データ))
            i月間スケジュールList.Add(riyo.DB月間実績_リスト)
            i月単位情報List = New List(Of c請求_月単位情報)
            i月単位情報List.Add(riyo.DB月単位情報_実績)
            i単位数管理List = New List(Of List(Of c単位数管理DB_データ))
            i単位数管理List.Add(riyo.DB単位数管理実績_リスト)
            iTable名List = New List(Of String)
            iTable名List.Add("T_実績管理_単位数管理")
            ' Inserting at index 0 keeps the five lists aligned and puts the plan first. In
            ' both-mode, index 0 is plan/T_予定管理_単位数管理 and index 1 is actual/T_実績管理_単位数管理.
            ' Otherwise there is only index 0, for actuals.
            If mスケジュールの更新方法 = enスケジュール更新方法.予定と実績の両方 Then
                iプランまたは実績List.Insert(0, en.プランまたは実績.プラン)
                i月間スケジュールList.Insert(0, riyo.DB月間プラン_リスト)
                i月単位情報List.Insert(0, riyo.DB月単位情報_プラン)
                i単位数管理List.Insert(0, riyo.DB単位数管理プラン_リスト)
                iTable名List.Insert(0, "T_予定管理_単位数管理")
            End If

            '予定スケジュールと実績スケジュールの計算
            Dim i As Integer
            For i = 0 To i月間スケジュールList.Count - 1
                For Each d月間 As c月間DB_データ In i月間スケジュールList(i)
                    riyo.Makeサービス種類別スケジュール_リスト追加(i月単位情報List(i), d月間, iプランまたは実績List(i))
                Next
                Dim b期限切れは含まない As Boolean = False
                riyo.Makeサービス種類別単位数リスト初期化(i月間スケジュールList(i), i月単位情報List(i), i単位数管理List(i))

                '提供票リストと印刷用スケジュールを作成
                riyo.Make提供票リスト(en.ソート_請求_基本.印刷用_事業所別_時間順_短期系_用具_特地加算, iプランまたは実績List(i), False)

                '別表リストの作成
                Dim cl別表 As List(Of c請求_基本) = riyo.Make別表リスト(iプランまたは実績List(i), b期限切れは含まない, False)
                Dim 総費用額 As Integer = 0
                Dim 総保険請求額 As Integer = 0
                Dim 総利用者請求額 As Integer = 0
                Dim 総保険対象額 As Integer = 0
                Dim 総公費対象額 As Integer = 0
                Dim 総限度額対象単位数 As Integer = 0
                Dim 総枠外単位数 As Integer = 0
                Dim 総限度額対象額 As Integer = 0
                Dim 総枠外対象額 As Integer = 0
                Dim 総公費自己負担額 As Integer = 0
                Dim 総特定入所者負担額 As Integer = 0
                Dim sngサービス種類別単位(99) As Integer
                i単位数管理 = i単位数管理List(i)
                ' The totals and the per-service-type array are zeroed for each plan or actual
                ' pass, so no figures carry over between the two passes.
                riyo.Sum単位数_金額(cl別表, sngサービス種類別単位, i単位数管理, 総費用額, 総保険対象額, 総公費対象額, 総保険請求額, 総利用者請求額, _
                        総限度額対象単位数, 総限度額対象額, 総枠外単位数, 総枠外対象額, 総公費自己負担額, 総特定入所者負担額, False, Integer.MinValue)
                riyo.実績_別表リスト = cl別表

                Dim cSql As New cSqlString
                ' Only rows are kept whose provider number equals the company facility registered
                ' for that service-type code. An empty entry means there is no own facility, and
                ' the row is skipped.
                For Each dr As c単位数管理DB_データ In i単位数管理
                    If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(dr.サービス種類コード, False)) Then
                        If dr.FK_サービス提供事業所番号 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(dr.サービス種類コード, False)) Then
                            cSql.Add(dr.更新キー, "'", ",", "")
                        End If
                    End If
                Next
                ' Each selected database row is matched back to its in-memory row by update key.
                ' That row's data is written and committed, and the search stops at the first
                ' match.
                For Each cAdo As cAdo In New SelectUpdate(iTable名List(i), cSql.Text("更新キー", False, False), fc.AdoObj_Upd)
                    For Each dr As c単位数管理DB_データ In i単位数管理
                        If cAdo.GetString("更新キー") = dr.更新キー Then
                            dr.SaveData_Ado(cAdo)
                            cAdo.Update()
                            Exit For
                        End If
                    Next
                Next
            Next
            riyo = Nothing
        Next
    End Sub

    Public Shared Sub Save利用者別ヒストリ(ByVal iPrefix As String, ByVal iFK_利用者 As String, ByVal iコンボList As String())
    End Sub

    ''' <summary>
    ''' The history key is the prefix and the user ID joined by an underscore. Single quotes are
    ''' doubled so that the key stays a valid SQL literal.
    ''' </summary>
    Public Shared Sub Load利用者別ヒストリ(ByVal iPrefix As String, ByVal iFK_利用者 As String, ByRef iコンボList As String())
        Dim cAdo As cAdo = fc.AdoObj_Seq
        Dim s As String = ""
        Dim s項目名 As String
        Dim tmp As String()
        With cAdo
            s項目名 = iPrefix & "_" & iFK_利用者
            .GetRs_SelectAll("M_履歴", String.Format("[項目名] = '{0}'", s項目名.Replace("'", "''")), "")
            ' When no record exists, the caller's array is left untouched.
            If Not .EOF Then
                tmp = Split(.GetDecodeString("値"), ",")
                ' UBound gives the last index, so the new array holds exactly tmp.Length items.
                ' For example, "a,b" gives UBound 1 and two elements.
                iコンボList = New String(UBound(tmp)) {}
                Array.Copy(tmp, iコンボList, tmp.Length)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Only page 1 shows the shared user-information list. Every other page shows no list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        If 1 = mPageNo Then
            Return en.XXリスト表示.利用者情報リスト
        End If
        Return en.XXリスト表示.リスト表示なし
    End Function

    Partial Public Class c一覧_実績_加減算_日付別
        Public FK_利用者 As String
        Public cr As cCashRiyosya
        Public 保険証情報 As cCashHokensyo
        Public 実績メイン As c請求_月単位情報
        Public 死亡日 As Date
        Public Is更新あり As Boolean
    End Class
End Class
