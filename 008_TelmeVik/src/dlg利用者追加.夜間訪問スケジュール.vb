' Generates demo users for service type 71 (night-visit care), together with their monthly and
' weekly plan records, for one creation month. Three nested loops cross the Ⅰ/Ⅱ service tier,
' prorated or not, and plain or "同一" variants. That gives 8 combinations, and each one becomes one
' user whose name encodes the combination. For each new user it writes one month-unit row and the
' matching rows in T_予定管理_居宅月間 and T_予定管理_居宅週間, in that order. The weekly-row counter and the
' caller's registration base carry over from one user to the next, and the optional progress
' dialog advances once per created user.
Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form

    '==================================================================================
    '= ●終了時保存しておく値
    '==================================================================================
    '==================================================================================
    '= デモデータ作成:介護度別
    '==================================================================================

    Private Sub create71_夜間訪問スケジュール(ByVal adoObj As cAdo, ByVal i作成年月 As Integer, ByVal i事業所情報List As cデータ_登録_事業所(), ByRef io利用者連続登録時の基数 As Integer, ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo, ByVal i姓 As String, ByVal i姓_カナ As String, ByVal dlg As d請求計算_進行状況)

        '---- setup
        Dim i連番 As Integer = 13

        '-------- 
        Dim サ業務 As String() = {"Ⅰ", "Ⅱ"}
        Dim サ日割 As String() = {"", "日割"}
        ' ReDim Preserve gives the local array indices 0 to 3, so reading element 1 cannot go out
        ' of range. Because the parameter is ByVal, the caller's variable keeps its original
        ' array.
        ReDim Preserve i事業所情報List(3)
        ' The tier index picks the office: Ⅰ uses element 0 and Ⅱ uses element 1. When no second
        ' office is given, Ⅱ users share the first office.
        If i事業所情報List(1) Is Nothing Then i事業所情報List(1) = i事業所情報List(0)
        '--------
        Dim メインサービス種類 As String() = {"", "定期巡回"}
        ' Each array below is read with the index of the loop it belongs to, so its order must
        ' match サ業務, サ日割 or メインサービス種類_略名.
        Dim メインサービス種類_略名 As String() = {"", "同一"}
        Dim サ業務_名前 As String() = {"Ⅰ", "Ⅱ"}
        Dim サ曜日 As String() = {"11", "12"}
        Dim サ略名 As String() = {"", "日"}
        Dim サ全名 As String() = {"", "同"}


        If dlg IsNot Nothing Then
            ' The total of 2 × 2 × 2 = 8 equals the number of users the loops can create, and it
            ' is used as the bar's maximum.
            dlg.pbar進行状況.Value = 0 : dlg.Total利用者数 = サ業務.Length * サ日割.Length * メインサービス種類_略名.Length
            dlg.pbar進行状況.Maximum = dlg.Total利用者数
        End If


        Dim Imain非該当の要介護度 As Integer = 71
        ' The service-type name is worked out once here and reused for every monthly and weekly
        ' row, and for the progress text.
        Dim xサービス種類名 As String = c請求_基本.Getサービス種類名称(Imain非該当の要介護度, en.Getサービス種類名称_オプション.番号つき)
        Dim Iスケジュール As Integer = 0
        ' Both bounds are 1, so every prorated span covers only the first day of the month.
        Dim i日割開始日 As Integer = 1
        Dim i日割終了日 As Integer = 1

        ' The loops use _pInt処理中Index, the position of the current item, to index the parallel
        ' name arrays. They also use it to choose the office.
        Dim xチェックそれぞれ_業務 As New cFor(Of String)(サ業務, cFor(Of String).en処理順.先頭から)
        For Each xItem_業務 As String In xチェックそれぞれ_業務
            '日割ループ
            Dim xチェックそれぞれ_日割 As New cFor(Of String)(サ日割, cFor(Of String).en処理順.先頭から)
            For Each xItem_日割 As String In xチェックそれぞれ_日割
                'メインサービス種類
                Dim xチェックそれぞれ_メインサービス種類_略名 As New cFor(Of String)(メインサービス種類_略名, cFor(Of String).en処理順.先頭から)
                ' Innermost loop: each pass handles one tier/proration/variant combination and at
                ' most one new user.
                For Each xItem_メインサービス種類_略名 As String In xチェックそれぞれ_メインサービス種類_略名

                    'メインサービス
                    Dim メインサービス種類なし_名前 As String = ""
                    ' Example for Ⅱ, prorated, "同一": the reading is "ﾋ1ﾄﾞｳ1" + "12" = "ﾋ1ﾄﾞｳ112",
                    ' and the given name is "Ⅱ" + "日" + "同" = "Ⅱ日同".
                    Dim メインサービス種類なし_名前_ふりがな As String = ""
                    メインサービス種類なし_名前_ふりがな &= "ﾋ" & xチェックそれぞれ_日割._pInt処理中Index
                    メインサービス種類なし_名前_ふりがな &= "ﾄﾞｳ" & xチェックそれぞれ_メインサービス種類_略名._pInt処理中Index

                    メインサービス種類なし_名前 &= サ業務_名前(xチェックそれぞれ_業務._pInt処理中Index)
                    メインサービス種類なし_名前_ふりがな &= サ曜日(xチェックそれぞれ_業務._pInt処理中Index)
                    ' Suffixes are added only for non-empty items, so the plain Ⅰ user is named
                    ' just "Ⅰ".
                    If xItem_日割 <> "" Then
                        メインサービス種類なし_名前 &= サ略名(xチェックそれぞれ_日割._pInt処理中Index)
                    End If
                    If xItem_メインサービス種類_略名 <> "" Then
                        メインサービス種類なし_名前 &= サ全名(xチェックそれぞれ_メインサービス種類_略名._pInt処理中Index)
                    End If

                    '利用者が存在しないかを確認
                    Dim 利用者 As cデータ_利用者_基本 = Nothing
                    ' The given name is the duplicate key for a user. If a user with the same
                    ' family and given name already exists, that combination is skipped entirely
                    ' and no plan rows are written for it.
                    If Me.find利用者By氏名(i姓, メインサービス種類なし_名前) Is Nothing Then
                        '----
                        利用者 = New cデータ_利用者_基本
                        With 利用者
                            .姓 = i姓 : .名 = メインサービス種類なし_名前
                            .姓_ﾌﾘｶﾞﾅ = i姓_カナ : .名_ﾌﾘｶﾞﾅ = メインサービス種類なし_名前_ふりがな
                            .性別 = "女性"
                            .生年月日 = CDate("昭和5年6月1日")
                            .担当者コード_利用者 = mデータ_職員.SyokuinCode
                            ' The service start date is the first day of the month before the
                            ' creation month.
                            .サービス開始日 = d日付関係.翌月または前月(d日付関係.西暦YM_Int2Date月初(i作成年月), -1)
                        End With
                        Me.s_create利用者基本情報(adoObj, 利用者)
                        ' The shared base grows by 13 per user before it is handed to the
                        ' insured-card creation, so each user in a batch gets a distinct base.
                        io利用者連続登録時の基数 += i連番
                        Me.s_create被保険者証情報(adoObj, 利用者.PK_利用者, False, "要介護１", i居宅介護支援事業所キャッシュ, False, False, io利用者連続登録時の基数, False, False)

                        '===================================================================================================================================================================='
                        mFK_利用者_新規追加後 = 利用者.PK_利用者

                        If dlg IsNot Nothing Then
                            With dlg
                                ' The bar never goes past its maximum; an extra user only raises
                                ' an assertion.
                                If .pbar進行状況.Value + 1 > .pbar進行状況.Maximum Then
                                    _Assert(False, "利用者カウンタ オーバー？")
                                Else
                                    .pbar進行状況.Value += 1
                                End If
                                .Refresh() : .lblMsg.Text = xサービス種類名 & "　" & 利用者.姓 & " " & 利用者.名 & " を作成中..." : .lblMsg.Refresh() : _DoEvents()
                            End With
                        End If
                    Else
                        ' Continue For skips the rest of this combination, because every step
                        ' after this point depends on 利用者.
                        _Assert(False, "同一利用者が存在 - " & i姓 & " " & メインサービス種類なし_名前)
                        Continue For
                    End If
                    '月単位情報
                    Dim 月単位情報 As New c請求_月単位情報(利用者.PK_利用者, i作成年月)
                    With 月単位情報
                        ' The "_0" suffix forms the key that both the monthly and the weekly rows
                        ' below point to.
                        .PK_XXメイン = 利用者.PK_利用者 & "_" & i作成年月 & "_0"
                        .XX_状態 = "暫定"
                        .ケアプラン_担当者コード = mデータ_職員.SyokuinCode : .ケアプラン_担当者名 = mデータ_職員.氏名 : .ケアプラン_専門員番号 = mデータ_職員.SenmonCode
                        ' All three assignments follow Then on one line, so the start and end days
                        ' are set only for prorated users.
                        If xItem_日割 <> "" Then .対象_71_給付単位_日割有無 = True : .対象_71_給付単位_日割1_開始日 = i日割開始日 : .対象_71_給付単位_日割1_終了日 = i日割終了日
                        For Each ado As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
                            ado.Append()
                            .SaveData_Ado(adoObj, en.プランまたは実績.プラン)
                        Next
                    End With


                    '月間情報登録 1
                    If "Ⅰ" = xItem_業務 Then
                        ' The first monthly row exists only for tier Ⅰ users, with or without
                        ' proration.
                        Const Iサービスコード名称 As String = "夜間訪問介護Ⅰ基本"
                        Dim any As New c月間DB_データ
                        With any
                            .更新キー = Guid.NewGuid.ToString
                            .FK_XXメイン = 月単位情報.PK_XXメイン
                            .FK_利用者 = 利用者.PK_利用者
                            .FK_サービス事業所 = i事業所情報List(xチェックそれぞれ_業務._pInt処理中Index).PK_サービス事業者

                            .対象_サービス種類 = xサービス種類名
                            .サービス開始日時 = d日付関係.西暦YM_Int2Date月初(i作成年月)
                            ' Without proration the row spans from the first day to the last
                            ' moment of the month.
                            .サービス終了日時 = d日付関係.月末_最終時間(d日付関係.西暦YM_Int2Date月末(i作成年月))
                            .対象_サービスコード名称 = Iサービスコード名称 'hack
                            If xItem_日割 <> "" Then
                                .対象_サービスコード名称 &= "・" & xItem_日割
                                .対象_XX_日割開始日 = 1 : .対象_XX_日割終了日 = i日割終了日
                                ' With proration, the end moves to the day given by 対象_XX_日割終了日
                                ' but keeps the original time of day.
                                .サービス終了日時 = CDate(d日付関係.西暦YMD(d日付関係.西暦YM_Int2Date日指定(i作成年月, .対象_XX_日割終了日)) & " " & d日付関係.時間HMS(.サービス終了日時, False))
                            End If
                            ' The service code is looked up from the composed name as of the first
                            ' day of the month. If no code matches, the lookup returns an empty
                            ' string and an assertion is raised, but the row is still saved.
                            .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(d日付関係.西暦YM_Int2Date月初(i作成年月), ToInt(.対象_サービス種類, False), .対象_サービスコード名称)
                            If "" = .対象_サービスコード Then _Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)

                            ' The add-on settings are copied from the office picked by the tier
                            ' index, the same one as FK_サービス事業所.
                            .対象_71_夜間訪問_市町村独自加算 = ToInt(i事業所情報List(xチェックそれぞれ_業務._pInt処理中Index).詳細_夜間対応型訪問介護_市町村独自加算, False)
                            .対象_XX_サービス提供体制強化加算 = i事業所情報List(xチェックそれぞれ_業務._pInt処理中Index).詳細_夜間対応型訪問介護_サービス提供体制強化加算
                            .対象_XX_介護職員処遇改善加算 = i事業所情報List(xチェックそれぞれ_業務._pInt処理中Index).詳細_夜間対応型訪問介護_介護職員処遇改善加算

                            For Each ado As cAdo In New SelectAppend("T_予定管理_居宅月間", adoObj)
                                ado.Append()
                                any.SaveData_Ado(ado, en.プランまたは実績.プラン)
                                ado.Update()
                            Next
                        End With
                    End If


                    '月間情報登録 2
                    If "" <> xItem_日割 AndAlso "Ⅱ" = xItem_業務 Then
                        ' The second monthly row exists only for prorated tier Ⅱ users, so tier Ⅰ
                        ' users and non-prorated Ⅱ users get no row here.
                        Dim any As New c月間DB_データ
                        With any
                            .更新キー = Guid.NewGuid.ToString
                            .FK_XXメイン = 月単位情報.PK_XXメイン
                            .FK_利用者 = 利用者.PK_利用者
                            .FK_サービス事業所 = i事業所情報List(xチェックそれぞれ_業務._pInt処理中Index).PK_サービス事業者

                            .対象_サービス種類 = xサービス種類名
                            .対象_XX_日割開始日 = i日割開始日 : .対象_XX_日割終了日 = i日割終了日
                            ' This is a fixed 9:00–11:00 visit on the first day of the month.
                            .サービス開始日時 = CDate(d日付関係.西暦YMD(d日付関係.西暦YM_Int2Date月初(i作成年月)) & " 9:00")
                            .サービス終了日時 = DateAdd(DateInterval.Hour, 2, .サービス開始日時)
                            ' Example for the "同一" variant: the name becomes "夜間訪問介護Ⅱ・同一・日割".
                            .対象_サービスコード名称 = "夜間訪問介護" & xItem_業務 'hack
                            If xItem_メインサービス種類_略名 <> "" Then
                                .対象_サービスコード名称 &= "・" & xItem_メインサービス種類_略名
                            End If
                            .対象_サービスコード名称 &= "・日割"
                            .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(d日付関係.西暦YM_Int2Date月初(i作成年月), ToInt(.対象_サービス種類, False), .対象_サービスコード名称)
                            If "" = .対象_サービスコード Then _Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)

                            .対象_71_夜間訪問_市町村独自加算 = ToInt(i事業所情報List(xチェックそれぞれ_業務._pInt処理中Index).詳細_夜間対応型訪問介護_市町村独自加算, False)
                            .対象_XX_サービス提供体制強化加算 = i事業所情報List(xチェックそれぞれ_業務._pInt処理中Index).詳細_夜間対応型訪問介護_サービス提供体制強化加算
                            .対象_XX_介護職員処遇改善加算 = i事業所情報List(xチェックそれぞれ_業務._pInt処理中Index).詳細_夜間対応型訪問介護_介護職員処遇改善加算

                            For Each ado As cAdo In New SelectAppend("T_予定管理_居宅月間", adoObj)
                                ado.Append()
                                any.SaveData_Ado(ado, en.プランまたは実績.プラン)
                                ado.Update()
                            Next
                        End With
                    End If


                    '曜日単位情報 - 2日　● refactor
                    Dim xチェックそれぞれ_曜日 As New cFor(Of String)(メインサービス種類, cFor(Of String).en処理順.先頭から)
                    For Each xItem_曜日 As String In xチェックそれぞれ_曜日
                        ' These skips leave at most one weekly row per user. Tier Ⅰ takes only the
                        ' "定期巡回" item, tier Ⅱ takes only the empty item, and prorated Ⅱ users get
                        ' none.
                        If "" <> xItem_曜日 AndAlso "Ⅱ" = xItem_業務 Then GoTo labelContinueFor
                        If "" = xItem_曜日 AndAlso "Ⅰ" = xItem_業務 Then GoTo labelContinueFor

                        '********************************************************************************************************************************************************
                        If "" <> xItem_日割 AndAlso "Ⅱ" = xItem_業務 Then GoTo labelContinueFor

                        Dim any As New c週間DB_データ
                        With any
                            ._対象年月 = i作成年月
                            .更新キー = Guid.NewGuid.ToString
                            ' Iスケジュール is incremented before use and is shared by all users in this
                            ' call. The first weekly key therefore ends in "_0001", and the
                            ' numbers keep climbing from user to user.
                            Iスケジュール += 1 : .FK_利用者 = 利用者.PK_利用者 : .FK_プラン_メイン = 月単位情報.PK_XXメイン : .PK_プラン_居宅週間 = .FK_プラン_メイン & "_" & Format(Iスケジュール, "0000")
                            .FK_サービス事業所 = i事業所情報List(xチェックそれぞれ_業務._pInt処理中Index).PK_サービス事業者

                            .対象_71_夜間訪問_市町村独自加算 = ToInt(i事業所情報List(xチェックそれぞれ_業務._pInt処理中Index).詳細_夜間対応型訪問介護_市町村独自加算, False)
                            .対象_XX_サービス提供体制強化加算 = i事業所情報List(xチェックそれぞれ_業務._pInt処理中Index).詳細_夜間対応型訪問介護_サービス提供体制強化加算
                            .対象_XX_介護職員処遇改善加算 = i事業所情報List(xチェックそれぞれ_業務._pInt処理中Index).詳細_夜間対応型訪問介護_介護職員処遇改善加算

                            .対象_サービス種類 = xサービス種類名 : Dim サービスコード名称 As String = "夜間訪問介護" & xItem_業務 : Dim Iサービス名称追記 As String = ""
                            Iサービス名称追記 &= xItem_曜日
                            If xItem_メインサービス種類_略名 <> "" Then
                                Iサービス名称追記 &= "・" & xItem_メインサービス種類_略名
                            End If
                            .対象_曜日 = "月曜日"
                            ' The start is fixed at 2099-01-01 9:00 and lasts 60 minutes, while
                            ' the weekday is set separately to Monday.
                            .サービス開始日時 = CDate("2099-01-01 9:00")
                            .サービス終了日時 = DateAdd(DateInterval.Minute, 60, .サービス開始日時)
                            ' Example for tier Ⅰ with "同一": "夜間訪問介護Ⅰ" + "定期巡回・同一" gives
                            ' "夜間訪問介護Ⅰ定期巡回・同一".
                            .対象_サービスコード名称 = サービスコード名称 & Iサービス名称追記
                            .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(d日付関係.西暦YM_Int2Date月初(i作成年月), ToInt(.対象_サービス種類, False), .対象_サービスコード名称)
                            If "" = .対象_サービスコード Then _Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)

                            For Each ado As cAdo In New SelectAppend("T_予定管理_居宅週間", adoObj)
                                ado.Append() : any.SaveData_Ado(ado) : ado.Update()
                            Next
                        End With
' The GoTo statements jump to this label, which acts as Continue For for the weekday loop.
labelContinueFor:
                    Next
                Next
            Next
        Next

    End Sub
End Class
