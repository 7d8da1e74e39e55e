''' <summary>
''' Recomputes medical home-nursing billing amounts for every monthly record from 201404 onward,
''' under a user-level database lock. It runs the plan table first and then the actual table. Each
''' pass reads the monthly records into a list, recalculates each user's month, and writes the
''' totals back to every row sharing its FK_メイン. A failure cancels the lock and rethrows; otherwise
''' the lock is released.
''' </summary>
Public Class MentenanceBatch医療訪問看護_平成26年度4月報酬改定_医療保険分_請求再計算
    Inherits AbstractMentenanceBatch

    ''' <summary>
    ''' Initialises, shows the backup dialog and calls execute directly, so the completion flag is
    ''' neither checked nor stamped.
    ''' </summary>
    Private Sub testExecute()
        _Init()
        ReloadCashData(False)

        Dim flg As New dダイアログ_バックアップと復旧
        flg.Show()
        Me.execute(flg.lblMsg, flg.pbar進行状況)
    End Sub

    Protected Overrides Sub execute(Optional lblMsg As Windows.Forms.Label = Nothing, Optional pbar As Windows.Forms.ProgressBar = Nothing)
        Dim cSys = LockDB(LOCK_TYPE.LOCK_RIYOSYA)                   '利用者

        Try
            reCalculate医療請求金額(cSys, プランまたは実績.プラン, lblMsg, pbar)
            reCalculate医療請求金額(cSys, プランまたは実績.実績, lblMsg, pbar)
        Catch
            CancelLockDB(cSys)
            Throw
        End Try
        UnLockDB(cSys, "", Date.MinValue)
    End Sub

    Private Sub reCalculate医療請求金額(ByVal adoObj As cAdo, ByVal argプランまたは実績 As プランまたは実績,
                                       Optional ByVal lblMsg As Windows.Forms.Label = Nothing, Optional ByVal pbar As Windows.Forms.ProgressBar = Nothing)

        Dim c医療_請求_月単位情報_List As New List(Of c医療_請求_月単位情報)
        Dim msg1 As String = String.Format("訪問看護（医療）請求再計算 {0}を読込中", argプランまたは実績.ToString())
        Dim msg2 As String = String.Format("訪問看護（医療） {0}の再計算の結果を保存中", argプランまたは実績.ToString())

        Dim count As Integer = 0

        ' The filter compares 対象年月 with the quoted string '201404'. All rows are read into the
        ' list before any row is rewritten in the second loop.
        For Each cAdoObj In New SelectUpdate(c医療_請求_月単位情報.Get__TBL名(argプランまたは実績), "[対象年月] >= '" & 201404 & "'", adoObj)
            SetProgressBarProp(lblMsg, pbar, count, cAdoObj.RecordCount, msg1)
            Dim 月単位情報Data As New c医療_請求_月単位情報(adoObj.GetString("FK_利用者"), adoObj.GetInt("対象年月"))
            月単位情報Data.LoadData_Ado(cAdoObj)
            c医療_請求_月単位情報_List.Add(月単位情報Data)
            count += 1
            SetProgressBarProp(lblMsg, pbar, count, cAdoObj.RecordCount, msg1)
        Next

        '請求再計算を行い、金額を格納し保存する
        count = 0
        For Each 月単位情報 In c医療_請求_月単位情報_List
            SetProgressBarProp(lblMsg, pbar, count, c医療_請求_月単位情報_List.Count, msg2)        '進行状況を表示

            Dim FK_メイン As String = 月単位情報.FK_メイン                                   'FK_メイン 取得
            ' 対象年月 is split by digit position. For example, 201405 gives year 2014 and month 5, so
            ' the billing month passed to InitLoad is 2014-05-01.
            Dim 対象年 As Integer = CInt(Mid(CStr(月単位情報.対象年月), 1, 4))                     '対象年取得
            Dim 対象月 As Integer = CInt(Mid(CStr(月単位情報.対象年月), 5, 2))                     '対象月取得

            '請求の再計算
            Dim c医療_請求_利用者情報_Target As New c医療_請求_利用者情報
            ' FK_メイン is passed for two parameters, and the load uses the option named
            ' 暫定または確定の全てのデータ for this user and month.
            c医療_請求_利用者情報_Target.InitLoad(月単位情報.FK_利用者, New Date(対象年, 対象月, 1), 請求_初期DB読込み_オプション.暫定または確定の全てのデータ, FK_メイン, FK_メイン, True)
            c医療_請求_利用者情報_Target.calc請求計算_医療()                                           '計算
            c医療_請求_利用者情報_Target.Calc医療_請求計算_利用者請求書など(argプランまたは実績)

            ' Reopens the monthly table for the rows matching this FK_メイン and overwrites the four
            ' totals on each. The plan branch writes DB月単位情報_予定 and the actual branch writes
            ' DB月単位情報_実績, each converted by convert疾病等の有無_有To別表7 before saving.
            For Each cAdoObjAdd In New SelectUpdate(c医療_請求_月単位情報.Get__TBL名(argプランまたは実績), String.Format("[FK_メイン] = '{0}'", FK_メイン), adoObj)
                'データの保存
                With c医療_請求_利用者情報_Target
                    If argプランまたは実績 = プランまたは実績.プラン Then
                        .DB月単位情報_予定.請求金額 = ._合計_請求金額
                        .DB月単位情報_予定.保険給付額 = ._合計_保険分
                        .DB月単位情報_予定.公費請求額 = ._合計_公費分
                        .DB月単位情報_予定.利用者負担額 = ._合計_利用者負担分
                        .DB月単位情報_予定.convert疾病等の有無_有To別表7()
                        .DB月単位情報_予定.SaveData_Ado(cAdoObjAdd, True)
                    ElseIf argプランまたは実績 = プランまたは実績.実績 Then
                        .DB月単位情報_実績.請求金額 = ._合計_請求金額
                        .DB月単位情報_実績.保険給付額 = ._合計_保険分
                        .DB月単位情報_実績.公費請求額 = ._合計_公費分
                        .DB月単位情報_実績.利用者負担額 = ._合計_利用者負担分
                        .DB月単位情報_実績.convert疾病等の有無_有To別表7()
                        .DB月単位情報_実績.SaveData_Ado(cAdoObjAdd, True)
                    End If
                End With

                cAdoObjAdd.Update()
            Next

            count += 1
            SetProgressBarProp(lblMsg, pbar, count, c医療_請求_月単位情報_List.Count, msg2)         '進行状況を表示
        Next
    End Sub

    ''' <summary>
    ''' Names the K_管理情報 column that holds this job's completion stamp.
    ''' </summary>
    Protected Overrides ReadOnly Property 管理情報_対象フィールド名 As String
        Get
            Return "データ更新情報_平成26年度4月報酬改定_医療保険分_請求再計算_更新日"
        End Get
    End Property
End Class
