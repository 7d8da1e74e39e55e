' Builds one month's billing data from the plan tables for the 予定管理 steps, plus a button that
' generates test data. Each step first reads plan rows through SelectUpdate, using a LIKE filter
' on the month's plan key, and buffers them in memory. It then takes the user lock with
' mLock.LockDB and writes through SelectAppend cursors. On success it calls UnLockDB; on an
' exception it shows a message box and calls CancelLockDB. The progress dialog is optional, and
' each step resets its bar and sizes it to the number of items read. The weekly expansion writes
' T_予定管理_居宅月間, the same table that the plan-to-actual schedule copy reads.
Imports System.Windows.Forms

Imports fc.cController

Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the service-type checkboxes read by Button3_Click. The first two characters of each
    ''' checkbox's text are taken as the service type number.
    ''' </summary>
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Only an explicit No cancels; Yes continues with generation.
        If MsgBox("テストデータを自動生成しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton1) = MsgBoxResult.No Then Exit Sub

        '### 利用者、日付を指定して、請求テストデータを作成。

        Dim i As Integer
        ' The target month is fixed as a YYYYMM integer, here March 2014.
        Dim i対象年月 As Integer = 201403

        ' Indexed by service type number (0 to 100). For example, a checked box whose text starts
        ' with "21" sets index 21 to True.
        Dim b作成サービス種類(100) As Boolean
        For Each ctl As Control In Me.GroupBox6.Controls
            If TypeOf ctl Is CheckBox Then
                With CType(ctl, CheckBox)
                    If .Checked Then
                        ' Takes the first two characters of the checkbox text as the service type,
                        ' so the text must begin with the two-digit number.
                        i = fc.ToInt(Mid(ctl.Text, 1, 2), False)
                        b作成サービス種類(i) = True
                    End If
                End With
            End If
        Next

        ' Hands the fixed month and the per-type flags to the test data generator.
        s_createテストデータ_平成26年度4月版(i対象年月, b作成サービス種類)

        MsgBox("テストデータを自動生成しました。")
    End Sub

#Region " 予定管理（月間１）"
    '''－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    ''' <summary>
    ''' 実績のスケジュールを予定から作成
    ''' </summary>
    Private Sub create実績スケジュールを予定から作成(ByVal adoObj As cAdo, ByVal i作成年月 As Integer, ByVal dlg進行状況 As d請求計算_進行状況)

        ' Resets the bar and shows the month in era form. DoEvents lets the label repaint before
        ' the database read starts.
        If dlg進行状況 IsNot Nothing Then
            With dlg進行状況
                .pbar進行状況.Minimum = 0
                .pbar進行状況.Value = .pbar進行状況.Minimum
                .lblMsg.Text = "【" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), False) & "分】" & "実績　月間スケジュールを作成します..."
            End With
            fc._DoEvents()
        End If

        Dim sqlWhere As String
        ' Limits the copy to this month's short-stay types, daily-prorated rows and type 71 basic
        ' rows, as built by the search-key function below.
        sqlWhere = Me.makeショートや日割などの月間スケジュール_検索キー(i作成年月)


        Dim DB月間 As New List(Of c月間DB_データ)


        Dim s利用者コード As String, dbカーソル月間 As cAdo, obj月間 As c月間DB_データ
        ' Loads every matching plan row in plan mode and buffers it before the lock is taken, so
        ' the read runs outside the user lock.
        For Each dbカーソル月間 In New SelectUpdate("T_予定管理_居宅月間", sqlWhere, adoObj)
            s利用者コード = dbカーソル月間.GetString("FK_利用者")

            obj月間 = New c月間DB_データ()
            obj月間.LoadData_Ado(dbカーソル月間, en.プランまたは実績.プラン)
            DB月間.Add(obj月間)
        Next

        If dlg進行状況 IsNot Nothing Then
            dlg進行状況.pbar進行状況.Maximum = DB月間.Count
            fc._DoEvents()
        End If

        '実績月間DB_Table へ書き込み...
        adoObj = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        ' Writes go through the connection returned by LockDB, which replaces the passed-in
        ' adoObj. UnLockDB is reached only when every append finished without an exception.
        Try
            If 0 < DB月間.Count Then
                Dim APPEND月間Db As cAdo, objDB月間 As c月間DB_データ
                ' The SelectAppend enumeration yields the append cursor. All buffered rows are
                ' written through it, each with Append, save and Update.
                For Each APPEND月間Db In New SelectAppend("T_実績管理_居宅_月間", adoObj)

                    For Each objDB月間 In DB月間
                        APPEND月間Db.Append()
                        ' Each copied row gets a new GUID update key, so the actual row does not
                        ' carry the plan row's key.
                        objDB月間.更新キー = System.Guid.NewGuid.ToString
                        ' Saving in 実績 mode writes the row as an actual schedule record.
                        objDB月間.SaveData_Ado(APPEND月間Db, en.プランまたは実績.実績)
                        APPEND月間Db.Update()
                    Next
                Next
            End If
            mLock.UnLockDB(adoObj, "", Nothing)
        Catch e As Exception
            ' Any failure during the appends is reported first, and then the lock is cancelled
            ' instead of released.
            MsgBox("create実績スケジュールを予定から作成()：エラー発生！ " & e.Message)
            mLock.CancelLockDB(adoObj)
        End Try
    End Sub
    '''－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    ''' <summary>
    ''' 月単位情報は１ヵ月に１件で、且つ変更が少ない為、そのまま移行。
    ''' </summary>
    Private Sub create実績月単位情報を予定から作成(ByVal adoObj As cAdo, ByVal i作成年月 As Integer, ByVal dlg進行状況 As d請求計算_進行状況)
        If dlg進行状況 IsNot Nothing Then
            With dlg進行状況
                .pbar進行状況.Minimum = 0
                .pbar進行状況.Value = .pbar進行状況.Minimum
                .lblMsg.Text = "【" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), False) & "分】" & "実績　月単位情報を作成します..."
            End With
            fc._DoEvents()
        End If

        Dim sqlWhere As String
        Dim sqlWhere_予定 As String

        sqlWhere = "[FK_プラン_メイン] Like 'KY%_" & i作成年月 & "_0%'"
        ' For 201403 the pattern is 'KY%_201403_0%', which matches plan main keys that start with
        ' KY and contain _201403_0.
        sqlWhere_予定 = "[PK_プラン_メイン] Like 'KY%_" & i作成年月 & "_0%'"

        ' Keyed by user code so that each user has at most one monthly info record for the month.
        Dim keyList5 As New Dictionary(Of String, c請求_月単位情報)

        Dim s利用者コード As String, obj As c請求_月単位情報, dbカーソル As cAdo
        For Each dbカーソル In New SelectUpdate("T_予定管理_月単位情報", sqlWhere_予定, adoObj)
            s利用者コード = dbカーソル.GetString("FK_利用者")
            obj = Nothing
            ' A second plan record for the same user raises an assertion, and the first record
            ' read is kept.
            If keyList5.TryGetValue(s利用者コード, obj) Then
                fc._Assert(False, "(予定)月単位情報が2件以上存在する？ - " & sqlWhere_予定 & " 利用Key=" & s利用者コード)
            Else
                obj = New c請求_月単位情報(s利用者コード, i作成年月)
                obj.LoadData_Ado(dbカーソル, en.プランまたは実績.プラン)

                keyList5.Add(s利用者コード, obj)
            End If
        Next

        If dlg進行状況 IsNot Nothing Then
            ' The bar is sized to the number of distinct users found.
            dlg進行状況.pbar進行状況.Maximum = keyList5.Count
            fc._DoEvents()
        End If

        '実績月単位情報DB_Table へ書き込み...
        adoObj = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Try
            If 0 < keyList5.Count Then
                Dim APPEND月単位情報Db As cAdo
                For Each APPEND月単位情報Db In New SelectAppend("T_実績管理_月単位情報", adoObj)
                    ' Each user's record becomes one appended actual row, and progress advances
                    ' once per user.
                    For Each keyValue As KeyValuePair(Of String, c請求_月単位情報) In keyList5
                        obj = keyValue.Value

                        If dlg進行状況 IsNot Nothing Then
                            With dlg進行状況
                                ' Math.Min keeps Value at or below Maximum, because setting a
                                ' ProgressBar value past its maximum throws.
                                .pbar進行状況.Value = Math.Min(.pbar進行状況.Value + 1, .pbar進行状況.Maximum)
                                ' The user's name comes from the cached user information for the
                                ' record's user key.
                                .lblMsg.Text = "【" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), False) & "分】" & "実績 月単位情報を作成しています... (" & .pbar進行状況.Value & "/" & .pbar進行状況.Maximum & ") " & mCashManager.Get利用者情報(obj.FK_利用者).simei
                                .pbar進行状況.Refresh()
                                .lblMsg.Refresh()
                            End With
                            fc._DoEvents()
                        End If

                        APPEND月単位情報Db.Append()
                        With obj
                            .更新キー = System.Guid.NewGuid.ToString
                            ' Actual copies get a new update key and are marked 確定 (confirmed).
                            .XX_状態 = "確定"
                        End With
                        obj.SaveData_Ado(APPEND月単位情報Db, en.プランまたは実績.実績)
                    Next
                Next
            End If
            mLock.UnLockDB(adoObj, "", Nothing)
        Catch e As Exception
            MsgBox("create実績月単位情報を予定から作成()：エラー発生！ " & e.Message)
            mLock.CancelLockDB(adoObj)
        End Try
    End Sub
    '''－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    ''' <summary>
    ''' 請求計算結果を月間、サービス種類別単位数管理に書き込み。
    ''' </summary>
    Private Sub do請求計算(ByVal adoObj As cAdo, ByVal i作成年月 As Integer, ByVal dlg進行状況 As d請求計算_進行状況)

        If dlg進行状況 IsNot Nothing Then
            With dlg進行状況
                .pbar進行状況.Minimum = 0
                .pbar進行状況.Value = .pbar進行状況.Minimum
                .lblMsg.Text = "【" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), False) & "分】" & "請求計算します..."
            End With
            fc._DoEvents()
        End If

        Dim sqlWhere As String
        Dim sqlWhere_予定 As String

        sqlWhere = "[FK_プラン_メイン] Like 'KY%_" & i作成年月 & "_0%'"
        ' Uses the same month key pattern as the copy step, for example 'KY%_201403_0%'.
        sqlWhere_予定 = "[PK_プラン_メイン] Like 'KY%_" & i作成年月 & "_0%'"

        Dim keyList5 As New Dictionary(Of String, c請求_月単位情報)

        Dim s利用者コード As String, obj As c請求_月単位情報, dbカーソル As cAdo
        For Each dbカーソル In New SelectUpdate("T_予定管理_月単位情報", sqlWhere_予定, adoObj)
            s利用者コード = dbカーソル.GetString("FK_利用者")
            obj = Nothing
            If keyList5.TryGetValue(s利用者コード, obj) Then
                ' Duplicate plan records for a user are reported, and only the first record is
                ' calculated.
                fc._Assert(False, "(予定)月単位情報が2件以上存在する？ - " & sqlWhere_予定 & " 利用Key=" & s利用者コード)
            Else
                obj = New c請求_月単位情報(s利用者コード, i作成年月)
                obj.LoadData_Ado(dbカーソル, en.プランまたは実績.プラン)

                keyList5.Add(s利用者コード, obj)
            End If
        Next

        '請求計算し、計算結果を月間へ書き込む---------------------------------------------------

        If dlg進行状況 IsNot Nothing Then
            dlg進行状況.pbar進行状況.Maximum = keyList5.Count
            fc._DoEvents()
        End If

        ' All unit management writes for every user happen under one lock and succeed or fail as a
        ' single Try block.
        adoObj = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Try

            For Each kv As KeyValuePair(Of String, c請求_月単位情報) In keyList5
                Dim o月単位 As c請求_月単位情報 = kv.Value

                ' Builds the calculation object in 利用提供票別表 mode, then loads all provisional and
                ' confirmed data for the month's first day.
                Dim o利用者情報 As New c請求_利用者情報(en.請求計算方式.利用提供票別表_方式)

                o利用者情報.InitLoad(o月単位.FK_利用者,
                                 fc.d日付関係.西暦YM_Int2Date月初(i作成年月),
                                 en.請求_初期DB読込み_オプション.暫定または確定の全てのデータ, True)

                If dlg進行状況 IsNot Nothing Then
                    With dlg進行状況
                        .pbar進行状況.Minimum = 0
                        ' Progress is capped at Maximum, which equals the number of users in
                        ' keyList5.
                        .pbar進行状況.Value = Math.Min(.pbar進行状況.Value + 1, .pbar進行状況.Maximum)
                        .lblMsg.Text = "【" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), False) & "分】" & "請求計算しています... (" & .pbar進行状況.Value & "/" & .pbar進行状況.Maximum & ") " & o利用者情報.氏名
                        .pbar進行状況.Refresh()
                        .lblMsg.Refresh()
                    End With
                    fc._DoEvents()
                End If

                o利用者情報.Make公費情報(o利用者情報.請求年月_月末, Nothing)                    '**** 公費情報のチェック。
                o利用者情報.Make負担額減額(o利用者情報.請求年月_月末, Nothing)                   ' その他情報の作成（減額認定情報など）。

                ' Sets the billing period from the YYYYMM value; 201403 yields the first and last
                ' day of March 2014.
                o利用者情報.請求年月_月初 = fc.d日付関係.西暦YM_Int2Date月初(i作成年月)             '基本情報_月のリストから該当する月を探す。
                o利用者情報.請求年月_月末 = fc.d日付関係.西暦YM_Int2Date月末(i作成年月)             '基本情報_月のリストから該当する月を探す。

                ' Fresh unit management lists are assigned before the arrays below capture them,
                ' so results collect only this run's rows.
                o利用者情報.DB単位数管理プラン_リスト = New List(Of c単位数管理DB_データ)
                o利用者情報.DB単位数管理実績_リスト = New List(Of c単位数管理DB_データ)

                ' These parallel arrays are indexed by f._pInt処理中Index: 0 is plan and 1 is actual.
                ' Their order must match targetList.
                Dim targetList() As en.プランまたは実績 = {en.プランまたは実績.プラン, en.プランまたは実績.実績}
                Dim arrDB月単位() As c請求_月単位情報 = {o利用者情報.DB月単位情報_プラン, o利用者情報.DB月単位情報_実績}
                Dim arrDB月間_リスト() As List(Of c月間DB_データ) = {o利用者情報.DB月間プラン_リスト, o利用者情報.DB月間実績_リスト}
                Dim arrDB単位数管理_リスト() As List(Of c単位数管理DB_データ) = {o利用者情報.DB単位数管理プラン_リスト, o利用者情報.DB単位数管理実績_リスト}

                Dim f As New cFor(Of en.プランまたは実績)(targetList, cFor(Of en.プランまたは実績).en処理順.先頭から)
                For Each プランまたは実績はこれから求める As en.プランまたは実績 In f
                    ' The totals are reset for each plan/actual pass and filled by Sum単位数_金額.
                    Dim 上限管理を超える単位数 As Integer = 0
                    Dim 限度内の給付単位 As Integer = 0
                    Dim 要介護度別限度内単位数 As Integer = 0
                    Dim 限度内の自費単位 As Integer = 0
                    Dim 要介護度別限度額 As Integer = 0
                    Dim 限度額を超える単位数 As Integer = 0
                    Dim 限度額を超える単位の保険給付額 As Integer = 0
                    Dim 限度額を超える単位の利用者負担額 As Integer = 0
                    Dim 保険の種類 As Integer = 0
                    Dim 保険限度額の残り単位数 As Integer = 0
                    Dim 保険請求単位数 As Integer = 0
                    ' Per-service-type unit totals, indexed 0 to 99.
                    Dim 種類別単位数(99) As Integer


                    '請求対象となる月間スケジュールの存在するサービス種類から対象リストを作成する...
                    For Each db月間 As c月間DB_データ In arrDB月間_リスト(f._pInt処理中Index)
                        o利用者情報.Makeサービス種類別スケジュール_リスト追加(arrDB月単位(f._pInt処理中Index), db月間, プランまたは実績はこれから求める)
                    Next

                    Dim bスケジュールなしの単位数表を検索 As Boolean = False
                    ' Prepares the unit count list for this pass from its monthly rows and monthly
                    ' info.
                    o利用者情報.Makeサービス種類別単位数リスト初期化(arrDB月間_リスト(f._pInt処理中Index), arrDB月単位(f._pInt処理中Index), arrDB単位数管理_リスト(f._pInt処理中Index))

                    '提供票リストの作成
                    o利用者情報.Make提供票リスト(en.ソート_請求_基本.印刷用_事業所別_時間順_短期系_用具_特地加算, プランまたは実績はこれから求める, False)

                    ' Builds the 別表 entries that feed the unit and amount totals below.
                    Dim list別表 As List(Of c請求_基本) = o利用者情報.Make別表リスト(プランまたは実績はこれから求める, bスケジュールなしの単位数表を検索, False)
                    '単位数と金額の集計
                    o利用者情報.Sum単位数_金額(list別表, 種類別単位数, arrDB単位数管理_リスト(f._pInt処理中Index), 上限管理を超える単位数, 限度内の給付単位, 要介護度別限度内単位数, 限度内の自費単位, 要介護度別限度額, 限度額を超える単位数, 限度額を超える単位の保険給付額, 限度額を超える単位の利用者負担額, 保険の種類, 保険限度額の残り単位数, 保険請求単位数, False, Integer.MinValue)

                    Dim obj単位数管理DB_temp As c単位数管理DB_データ

                    ' Writes every unit management record of the pass. Index 0 goes to
                    ' T_予定管理_単位数管理 and index 1 to T_実績管理_単位数管理.
                    For Each obj単位数管理DB_temp In arrDB単位数管理_リスト(f._pInt処理中Index)

                        Dim APPEND単位数管理Db As cAdo
                        ' A new append cursor is opened for each record.
                        For Each APPEND単位数管理Db In New SelectAppend(New String() {"T_予定管理_単位数管理", "T_実績管理_単位数管理"}(f._pInt処理中Index), adoObj)
                            APPEND単位数管理Db.Append()
                            obj単位数管理DB_temp.SaveData_Ado(APPEND単位数管理Db)

                            APPEND単位数管理Db.Update()
                        Next
                    Next

                Next 'プランまたは実績(for)

            Next


            ' Releases the lock only after both passes for every user are written.
            mLock.UnLockDB(adoObj, "", Nothing)
        Catch e As Exception
            ' Like the copy steps, this step shows the error before cancelling the lock.
            MsgBox("do請求計算()：エラー発生！ " & e.Message)
            mLock.CancelLockDB(adoObj)
        End Try
    End Sub
    '''－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    ''' <summary>
    ''' 予定週間スケジュールを月間スケジュールへ展開
    ''' </summary>
    Private Sub create週間から月間へ展開(ByVal adoObj As cAdo, ByVal i作成年月 As Integer, ByVal dlg進行状況 As d請求計算_進行状況)

        If dlg進行状況 IsNot Nothing Then
            With dlg進行状況
                .pbar進行状況.Minimum = 0
                .pbar進行状況.Value = .pbar進行状況.Minimum
                .lblMsg.Text = "【" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), False) & "分】" & " 週間から月間へ展開します..."
            End With
            fc._DoEvents()
        End If

        Dim sqlWhere As String
        Dim sqlWhere_予定 As String

        sqlWhere = "[FK_プラン_メイン] Like 'KY%_" & i作成年月 & "_0%'"
        ' Weekly rows use the FK_ key pattern and monthly info rows use the PK_ key pattern for
        ' the same month.
        sqlWhere_予定 = "[PK_プラン_メイン] Like 'KY%_" & i作成年月 & "_0%'"


        ' Collects one quoted user code for each weekly row read. Its list length later sizes the
        ' progress bar.
        Dim 利用者List5 As New cSqlString
        Dim DB週間 As New List(Of c週間DB_データ)

        Dim 利用者コード As String, objDB週間 As c週間DB_データ, dbカーソル週間 As cAdo
        For Each dbカーソル週間 In New SelectUpdate("T_予定管理_居宅週間", sqlWhere, adoObj)
            利用者コード = dbカーソル週間.GetString("FK_利用者")
            利用者List5.Add(利用者コード, True, "'", ",", "")

            objDB週間 = New c週間DB_データ()
            objDB週間.LoadData_Ado(dbカーソル週間)
            ' Stamps each weekly row with the target month before it is expanded.
            objDB週間._対象年月 = i作成年月
            DB週間.Add(objDB週間)
        Next

        ' Monthly info per user, loaded with the same duplicate check as the other steps.
        Dim keyList5 As New Dictionary(Of String, c請求_月単位情報)

        Dim s利用者コード As String, obj As c請求_月単位情報, dbカーソル As cAdo
        For Each dbカーソル In New SelectUpdate("T_予定管理_月単位情報", sqlWhere_予定, adoObj)
            s利用者コード = dbカーソル.GetString("FK_利用者")
            obj = Nothing
            If keyList5.TryGetValue(s利用者コード, obj) Then
                fc._Assert(False, "(予定)月単位情報が2件以上存在する？ - " & sqlWhere_予定 & " 利用Key=" & s利用者コード)
            Else
                obj = New c請求_月単位情報(s利用者コード, i作成年月)
                obj.LoadData_Ado(dbカーソル, en.プランまたは実績.プラン)

                keyList5.Add(s利用者コード, obj)
            End If
        Next

        If dlg進行状況 IsNot Nothing Then
            ' The bar is sized from the weekly user list, but progress advances per monthly info
            ' user. The Math.Min cap keeps Value in range if the two counts differ.
            dlg進行状況.pbar進行状況.Maximum = 利用者List5.List.Length
            fc._DoEvents()
        End If

        adoObj = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Try
            ' Only users that have a monthly info record are expanded. Weekly rows of any other
            ' user are left unwritten.
            For Each kv As KeyValuePair(Of String, c請求_月単位情報) In keyList5
                Dim o月単位 As c請求_月単位情報 = kv.Value

                Dim o利用者情報 As New c請求_利用者情報(en.請求計算方式.利用提供票別表_方式)

                ' The calculation object is initialized without reading any schedule data, because
                ' the lists are rebuilt below from the buffered weekly rows.
                o利用者情報.InitLoad(o月単位.FK_利用者,
                                 fc.d日付関係.西暦YM_Int2Date月初(i作成年月),
                                 en.請求_初期DB読込み_オプション.何も読み込まない, True)

                If dlg進行状況 IsNot Nothing Then
                    With dlg進行状況
                        .pbar進行状況.Minimum = 0
                        .pbar進行状況.Value = Math.Min(.pbar進行状況.Value + 1, .pbar進行状況.Maximum)
                        .lblMsg.Text = "【" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), False) & "分】" & "週間から(予定)月間スケジュールへ展開します... (" & .pbar進行状況.Value & "/" & .pbar進行状況.Maximum & ") " & o利用者情報.氏名
                        .pbar進行状況.Refresh()
                        .lblMsg.Refresh()
                    End With
                    fc._DoEvents()
                End If

                o利用者情報.Make公費情報(o利用者情報.請求年月_月末, Nothing)                    '**** 公費情報のチェック。
                o利用者情報.Make負担額減額(o利用者情報.請求年月_月末, Nothing)                   ' その他情報の作成（減額認定情報など）。

                o利用者情報.請求年月_月初 = fc.d日付関係.西暦YM_Int2Date月初(i作成年月)             '基本情報_月のリストから該当する月を探す。
                o利用者情報.請求年月_月末 = fc.d日付関係.西暦YM_Int2Date月末(i作成年月)             '基本情報_月のリストから該当する月を探す。

                ' Fresh lists ensure the saved rows come only from this expansion.
                o利用者情報.DB週間プラン_リスト = New List(Of c週間DB_データ)
                o利用者情報.DB月間プラン_リスト = New List(Of c月間DB_データ)
                o利用者情報.DB単位数管理プラン_リスト = New List(Of c単位数管理DB_データ)
                o利用者情報.DB月間実績_リスト = New List(Of c月間DB_データ)
                o利用者情報.DB単位数管理実績_リスト = New List(Of c単位数管理DB_データ)

                If o利用者情報.DB週間プラン_リスト Is Nothing Then o利用者情報.DB週間プラン_リスト = New List(Of c週間DB_データ)

                Dim objDB週間利用者毎 As c週間DB_データ
                ' Scans all buffered weekly rows for this user. Each match gets a new update key
                ' and the plan key "user_YYYYMM_0", for example user U in 201403 becomes
                ' "U_201403_0".
                For Each objDB週間利用者毎 In DB週間
                    If objDB週間利用者毎.FK_利用者 = o月単位.FK_利用者 Then
                        With objDB週間利用者毎
                            .更新キー = System.Guid.NewGuid.ToString
                            .FK_プラン_メイン = o月単位.FK_利用者 & "_" & i作成年月 & "_0"     '遺物。
                        End With
                        o利用者情報.DB週間プラン_リスト.Add(objDB週間利用者毎)

                        '---- 週間スケジュール(予定)を月間スケジュールへ展開し、書き込む。---------
                        Dim list月間 As List(Of c月間DB_データ) = c月間DB_データ.Do週月展開(objDB週間利用者毎, o利用者情報)
                        ' Each weekly row is expanded into dated monthly rows for the month.
                        Dim db月間 As c月間DB_データ
                        For Each db月間 In list月間
                            '実績要否
                            o利用者情報.DB月間プラン_リスト.Add(db月間)
                            ' The same expanded row object goes into both lists, so it is saved
                            ' once as plan and once as actual.
                            o利用者情報.DB月間実績_リスト.Add(db月間)
                        Next
                    End If
                Next

                ' Index 0 writes to T_予定管理_居宅月間 and index 1 to T_実績管理_居宅_月間, saving in the
                ' matching mode.
                Dim targetList() As en.プランまたは実績 = {en.プランまたは実績.プラン, en.プランまたは実績.実績}
                Dim arrDB月間_リスト() As List(Of c月間DB_データ) = {o利用者情報.DB月間プラン_リスト, o利用者情報.DB月間実績_リスト}

                Dim f As New cFor(Of en.プランまたは実績)(targetList, cFor(Of en.プランまたは実績).en処理順.先頭から)
                For Each プランまたは実績はこれから求める As en.プランまたは実績 In f

                    Dim db月間 As c月間DB_データ

                    For Each db月間 In arrDB月間_リスト(f._pInt処理中Index)

                        Dim APPEND月間Db As cAdo
                        ' A new append cursor is opened for each monthly row.
                        For Each APPEND月間Db In New SelectAppend(New String() {"T_予定管理_居宅月間", "T_実績管理_居宅_月間"}(f._pInt処理中Index), adoObj)
                            APPEND月間Db.Append()
                            db月間.SaveData_Ado(APPEND月間Db, プランまたは実績はこれから求める)

                            APPEND月間Db.Update()
                        Next
                    Next
                Next
            Next

            ' Releases the lock once every user's plan and actual rows are appended.
            mLock.UnLockDB(adoObj, "", Nothing)
        Catch e As Exception
            MsgBox("create週間から月間へ展開()：エラー発生！ " & e.Message)
            mLock.CancelLockDB(adoObj)
        End Try
    End Sub
    '''－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    Private Function makeショートや日割などの月間スケジュール_検索キー(ByVal i作成年月 As Integer) As String
        ' The month key is ANDed with an OR of three conditions: service types 21 to 28, 38 or 39
        ' by the first two characters; names ending in ・日割; or type 71 with 基本 in the name.
        Dim s検索キー = "[FK_プラン_メイン] Like 'KY%_" & i作成年月 & "_0%'"

        Dim sqlShort = ""
        For Each i介護サービス種類 As Integer In {21, 22, 23, 24, 25, 26, 27, 28, 38, 39}
            ' Builds the quoted list '21','22',...,'39' used in the IN clause.
            sqlShort = fc.s文字関係.connect文字列(sqlShort, "'" & i介護サービス種類 & "'", ",")
        Next

        Dim sqlWhere = ""
        If "" <> sqlShort Then sqlWhere &= "(SubString([対象_サービス種類], 1, 2) In (" & sqlShort & "))"

        sqlWhere = fc.s文字関係.connect文字列(sqlWhere, "([対象_サービスコード名称] Like '%・日割')", " Or ")

        sqlWhere = fc.s文字関係.connect文字列(sqlWhere, "(SubString([対象_サービス種類], 1, 2) = '71' And " & " [対象_サービスコード名称] Like '%基本%')", " Or ")

        ' Wraps the OR group in parentheses so the month key applies to all three conditions.
        If "" <> sqlWhere Then s検索キー = fc.s文字関係.connect文字列(s検索キー, "(" & sqlWhere & ")", " And ")

        Return s検索キー
    End Function
#End Region

End Class
