' Bulk-creates users whose names encode a combination of service options, and gives each one a
' plan schedule. The two methods cover 複合型サービス (type 77) and 居宅療養 (type 31, or 34 when is予防). Each
' method walks nested cFor loops over parallel string arrays and builds a name and furigana from
' the current indices. It then creates the user and an insurance record, writes a 月単位 header row,
' and writes 居宅月間 or 居宅週間 rows keyed off that header's PK_XXメイン. A combination whose name already
' exists is asserted and skipped. The ByRef io利用者連続登録時の基数 grows by 13 per created user, and
' mFK_利用者_新規追加後 ends up holding the last user created.
Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 複合型スケジュールの検証
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Private Sub create77_複合型サービススケジュール(ByVal adoObj As cAdo _
                                                , ByVal i作成年月 As Integer _
                                                , ByVal i事業所情報List() As cデータ_登録_事業所 _
                                                , ByRef io利用者連続登録時の基数 As Integer _
                                                , ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo _
                                                , ByVal i姓 As String _
                                                , ByVal i姓_カナ As String _
                                                , ByVal dlg As d請求計算_進行状況)

        ' Added to io利用者連続登録時の基数 once per created user, before the insurance record is built, so
        ' successive users get values 13 apart.
        Const i開始月 As Integer = 13
        ' Drives only the care-level loop and the progress total. The visible name takes the digit
        ' from i名_減 at the same index, and that array holds identical entries.
        Dim i名_全角() As String = New String() {"１", "２", "３", "４", "５"}
        ' 記号 values are matched by index to i名_記号_カナ. Index 1 (定超) gives 超 in the name, and index
        ' 2 (人欠) gives 欠.
        Dim i名_記号() As String = New String() {"", "定超", "人欠"}
        Dim i名_記号_カナ() As String = New String() {"", "超", "欠"}
        Dim i名_日() As String = New String() {"", "日割"}
        Dim i名_減() As String = New String() {"１", "２", "３", "４", "５"}
        Dim i名_過少() As String = New String() {"", "過少"}
        Dim i名_過少_略() As String = New String() {"", "少"}
        Dim i名_過少_カナ() As String = New String() {"", "41"}

        If dlg IsNot Nothing Then
            dlg.pbar進行状況.Value = 0
            ' 5 levels × 2 日割 options × 2 過少 options × 3 記号 options gives 60, one step per user
            ' that can be created.
            dlg.Total利用者数 = i名_全角.Length * i名_日.Length * i名_過少.Length * i名_記号.Length
            dlg.pbar進行状況.Maximum = dlg.Total利用者数
        End If

        Const サービス種類 As Integer = 77
        Const 要支援要介護 As String = "要介護"
        Const 予防 As String = "複合型サービス"
        Dim strサービス種類名称 As String = C請求_基本.Getサービス種類名称(サービス種類, en.Getサービス種類名称_オプション.番号つき)
        ' Declared outside the loops and never reset. The weekly-row key suffix therefore keeps
        ' counting across users: the first weekly user gets _0001, the next _0002, and so on.
        Dim i利用者_通算日数 As Integer = 0
        ' Start and end are both day 1. Every 日割 row therefore covers the single first day of the
        ' month.
        Dim i開始日数 As Integer = 1
        Dim i終了日数 As Integer = 1
        Dim for名 As New cFor(Of String)(i名_全角, cFor(Of String).en処理順.先頭から)
        ' Nesting order is level, 日割, 過少, 記号, so 記号 varies fastest. The first four users are level
        ' １ with no 日割 and no 過少, then 記号 none/定超/人欠.
        For Each 名 As String In for名
            Dim for日 As New cFor(Of String)(i名_日, cFor(Of String).en処理順.先頭から)
            For Each 日 As String In for日
                Dim for過少 As New cFor(Of String)(i名_過少, cFor(Of String).en処理順.先頭から)
                For Each 過少 As String In for過少
                    Dim for記号 As New cFor(Of String)(i名_記号, cFor(Of String).en処理順.先頭から)
                    For Each 記号 As String In for記号
                        Dim i名 As String = ""
                        Dim iフリガナ As String = ""
                        ' Furigana is the index of each loop written after a fixed kana tag. For
                        ' level index 2, 日割 1, 過少 1 and 記号 2, it becomes ﾋ1ｹﾞﾝ2ｶ2ｶ1ｼｮｳ1. The 過少
                        ' index appears twice.
                        iフリガナ &= "ﾋ" & for日._pInt処理中Index
                        iフリガナ &= "ｹﾞﾝ" & for記号._pInt処理中Index
                        iフリガナ &= "ｶ" & for名._pInt処理中Index
                        iフリガナ &= "ｶ" & for過少._pInt処理中Index
                        iフリガナ &= "ｼｮｳ" & for過少._pInt処理中Index
                        ' Example: level ３ with 日割, 過少 and 人欠 gives the name ３日少欠. With no options
                        ' it is just ３.
                        i名 &= i名_減(for名._pInt処理中Index)
                        If "" <> 日 Then i名 &= (New String() {"", "日"})(for日._pInt処理中Index)
                        If "" <> 過少 Then i名 &= i名_過少_略(for過少._pInt処理中Index)
                        If "" <> 記号 Then i名 &= i名_記号_カナ(for記号._pInt処理中Index)

                        Dim i利用者_本体 As cデータ_利用者_基本 = Nothing
                        ' The name is the uniqueness check. When a user named i姓 plus i名 already
                        ' exists, the code asserts and moves to the next 記号 without writing any
                        ' schedule rows for that combination.
                        If find利用者By氏名(i姓, i名) Is Nothing Then
                            i利用者_本体 = New cデータ_利用者_基本
                            With i利用者_本体
                                .姓 = i姓
                                .名 = i名
                                .姓_ﾌﾘｶﾞﾅ = i姓_カナ
                                .名_ﾌﾘｶﾞﾅ = iフリガナ
                                .性別 = "女性"
                                .生年月日 = CDate("昭和5年6月1日")
                                .担当者コード_利用者 = mデータ_職員.SyokuinCode
                                ' Starts service at the month before the first day of 作成年月, so the
                                ' user is already active during the target month.
                                .サービス開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), -1)
                            End With
                            s_create利用者基本情報(adoObj, i利用者_本体)

                            io利用者連続登録時の基数 += i開始月
                            ' The care level is 要介護 joined to the full-width digit, for example
                            ' 要介護３. The running base value is passed along.
                            s_create被保険者証情報(adoObj, i利用者_本体.PK_利用者, False, 要支援要介護 & 名, i居宅介護支援事業所キャッシュ, False, False, io利用者連続登録時の基数, False, False)

                            ' Overwritten for every created user, so after the loops it holds the
                            ' key of the last one.
                            mFK_利用者_新規追加後 = i利用者_本体.PK_利用者
                            If dlg IsNot Nothing Then
                                With dlg
                                    ' Guards against going past Maximum, which would throw on a
                                    ' ProgressBar. Overflow only asserts.
                                    If .pbar進行状況.Value + 1 <= .pbar進行状況.Maximum Then
                                        .pbar進行状況.Value += 1
                                    Else : fc._Assert(False, "利用者カウンタ オーバー？")
                                    End If
                                    .Refresh()
                                    .lblMsg.Text = strサービス種類名称 & "　" & i利用者_本体.姓 & " " & i利用者_本体.名 & " を作成中..."
                                    .lblMsg.Refresh()
                                    fc._DoEvents()
                                End With
                            End If
                        Else : fc._Assert(False, "同一利用者が存在 - " & i姓 & " " & i名)
                            Continue For
                        End If

                        ' The header key has the form <利用者PK>_<作成年月>_0. Schedule rows reference it
                        ' as their foreign key.
                        Dim c月単位_基本 As New c請求_月単位情報(i利用者_本体.PK_利用者, i作成年月)
                        With c月単位_基本
                            .PK_XXメイン = i利用者_本体.PK_利用者 & "_" & i作成年月 & "_0"
                            .XX_状態 = "暫定"
                            .ケアプラン_担当者コード = mデータ_職員.SyokuinCode
                            .ケアプラン_担当者名 = mデータ_職員.氏名
                            .ケアプラン_専門員番号 = mデータ_職員.SenmonCode
                            ' For 日割 users the header records the prorated window as day i開始日数
                            ' through day i終了日数 (1 to 1).
                            If "" <> 日 Then
                                .対象_77_給付単位_日割有無 = True
                                .対象_77_給付単位_日割1_開始日 = i開始日数
                                .対象_77_給付単位_日割1_終了日 = i終了日数
                            End If
                            ' SelectAppend yields a cAdo on T_予定管理_月単位情報. Inside the loop a row is
                            ' appended and the header's values are saved into it as a plan.
                            For Each adoObjWK As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
                                With adoObjWK
                                    .Append()
                                End With
                                .SaveData_Ado(adoObj, en.プランまたは実績.プラン)
                            Next
                        End With

                        ' 日割 combinations get a single dated monthly row. All other combinations
                        ' get one weekly pattern row.
                        If "" <> 日 Then
                            Dim c月間 As New c月間DB_データ
                            With c月間
                                .更新キー = Guid.NewGuid.ToString
                                .FK_XXメイン = c月単位_基本.PK_XXメイン
                                .FK_利用者 = i利用者_本体.PK_利用者

                                ' Uses only the first office in i事業所情報List, so the list must have
                                ' at least one element. Its 複合型サービス add-on settings are copied
                                ' onto the row.
                                .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者
                                .対象_XX_サービス提供体制強化加算 = i事業所情報List(0).詳細_複合型サービス_サービス提供体制強化加算
                                .対象_XX_介護職員処遇改善加算 = i事業所情報List(0).詳細_複合型サービス_介護職員処遇改善加算
                                .対象_サービス種類 = strサービス種類名称
                                .対象_XX_日割開始日 = i開始日数
                                .対象_XX_日割終了日 = i終了日数

                                .対象_7X_小規模多機能_サービス種別 = en.enumToString(en.小規模多機能サービス種別.訪問, True)

                                ' The row sits on the first day of 作成年月 from 9:00 to 11:00.
                                .サービス開始日時 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.西暦YM_Int2Date月初(i作成年月)) & " " & "9:00")
                                .サービス終了日時 = DateAdd(DateInterval.Hour, 2, .サービス開始日時)
                                ' Example: level ２ with 人欠 and 過少 yields 複合型サービス２・欠・少・日割. Here the
                                ' short forms 欠/超/少 are used, unlike the weekly branch.
                                .対象_サービスコード名称 = 予防 & 名
                                If "" <> 記号 Then .対象_サービスコード名称 &= "・" & Replace(Replace(記号, "人欠", "欠"), "定超", "超")
                                If "" <> 過少 Then .対象_サービスコード名称 &= "・少"
                                .対象_サービスコード名称 &= "・日割"
                                ' The code is looked up by the first day of the month, the service
                                ' type and the composed name. An empty result only asserts, and
                                ' the row is still saved with an empty code.
                                .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), fc.ToInt(.対象_サービス種類, False), .対象_サービスコード名称)
                                If "" = .対象_サービスコード Then
                                    fc._Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)
                                End If

                                ' Appends to T_予定管理_居宅月間, saves the row as a plan and commits it
                                ' with Update.
                                For Each adoObjWK As cAdo In New SelectAppend("T_予定管理_居宅月間", adoObj)
                                    With adoObjWK
                                        .Append()

                                    End With
                                    .SaveData_Ado(adoObjWK, en.プランまたは実績.プラン)
                                    adoObjWK.Update()
                                Next
                            End With
                        Else
                            Dim c週間_基本 As New c週間DB_データ
                            With c週間_基本
                                ._対象年月 = i作成年月
                                .更新キー = Guid.NewGuid.ToString
                                i利用者_通算日数 += 1
                                .FK_利用者 = i利用者_本体.PK_利用者
                                .FK_プラン_メイン = c月単位_基本.PK_XXメイン
                                ' Example: header key 100_202401_0 with counter 5 gives
                                ' 100_202401_0_0005. The counter is zero-padded to four digits.
                                .PK_プラン_居宅週間 = .FK_プラン_メイン & "_" & Format(i利用者_通算日数, "0000")
                                .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者
                                .対象_XX_サービス提供体制強化加算 = i事業所情報List(0).詳細_複合型サービス_サービス提供体制強化加算
                                .対象_XX_介護職員処遇改善加算 = i事業所情報List(0).詳細_複合型サービス_介護職員処遇改善加算
                                .対象_サービス種類 = strサービス種類名称
                                Dim サービス種名 As String = 予防 & 名
                                Dim サービス詳細 As String = ""
                                ' The weekday encodes the 記号: Monday for none, Tuesday for 人欠
                                ' (contains 欠), Wednesday for 定超.
                                .対象_曜日 = "月曜日"
                                ' The date part is fixed. The weekly pattern is carried by 対象_曜日
                                ' and the time of day, here 9:00 to 11:00.
                                .サービス開始日時 = CDate("2099-01-01" & " " & "9:00")
                                If "" <> 記号 Then
                                    サービス詳細 &= "・" & 記号
                                    If 0 < InStr(記号, "欠") Then
                                        .対象_曜日 = "火曜日"
                                    Else
                                        .対象_曜日 = "水曜日"
                                    End If
                                End If
                                If "" <> 過少 Then
                                    サービス詳細 &= "・" & 過少
                                End If
                                .サービス終了日時 = DateAdd(DateInterval.Minute, 120, .サービス開始日時)
                                ' Example: level ４ with 定超 and 過少 becomes 複合型サービス４・定超・過少. The
                                ' weekly branch keeps the full 記号 and 過少 words.
                                .対象_サービスコード名称 = サービス種名 & サービス詳細
                                .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), fc.ToInt(.対象_サービス種類, False), .対象_サービスコード名称)
                                If "" = .対象_サービスコード Then
                                    fc._Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)
                                End If

                                .対象_7X_小規模多機能_サービス種別 = en.enumToString(en.小規模多機能サービス種別.訪問, True)

                                For Each adoObjWK As cAdo In New SelectAppend("T_予定管理_居宅週間", adoObj)
                                    With adoObjWK
                                        .Append()

                                    End With
                                    ' Saves without a プランまたは実績 argument, unlike the header and
                                    ' monthly saves, and then commits the appended row.
                                    .SaveData_Ado(adoObjWK)
                                    adoObjWK.Update()
                                Next
                            End With
                        End If
                    Next
                Next
            Next
        Next
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 居宅療養スケジュールの検証
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Private Sub create31_34_居宅療養スケジュール(ByVal adoObj As cAdo _
                                                , ByVal i作成年月 As Integer _
                                                , ByVal i事業所情報List() As cデータ_登録_事業所 _
                                                , ByRef io利用者連続登録時の基数 As Integer _
                                                , ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo _
                                                , ByVal is予防 As Boolean _
                                                , ByVal i姓 As String _
                                                , ByVal i姓_カナ As String _
                                                , ByVal dlg As d請求計算_進行状況)

        ' Same spacing as in the 複合型 method: 13 is added to the shared base for each created user.
        Const i開始月 As Integer = 13
        ' Parallel by index with i名_俗 (the one-character user name) and i名_職員_カナ (the furigana 11
        ' to 17). Index 2 is 薬剤師Ⅰ/剤, and index 3 is 薬剤師Ⅱ/薬.
        Dim i名_全角() As String = New String() {"医師", "歯科医師", "薬剤師Ⅰ", "薬剤師Ⅱ", "管理栄養士", "歯科衛生士等", "看護職員"}
        Dim i名_俗() As String = New String() {"医", "歯", "剤", "薬", "栄", "衛", "看"}
        ' Iterated as the 減 loop. Both entries are non-empty, so the later check for an empty 減
        ' always passes.
        Dim i名_記号() As String = New String() {"Ⅰ", "Ⅱ"}
        Dim i名_記号_カナ() As String = New String() {"", "Ⅰ", "Ⅱ"}
        Dim i名_減() As String = New String() {"", "１", "２"}
        Dim i名_減_カナ() As String = New String() {"", "特薬"}
        Dim i名_准看() As String = New String() {"", "准看"}
        Dim i名_職員_カナ() As String = New String() {"11", "12", "13", "14", "15", "16", "17"}

        If dlg IsNot Nothing Then
            dlg.pbar進行状況.Value = 0
            ' The bar advances once per profession, so 7 steps are taken.
            dlg.Total利用者数 = i名_全角.Length
            dlg.pbar進行状況.Maximum = dlg.Total利用者数
        End If

        ' Type 31 with 要介護 and no prefix by default. is予防 switches to type 34, 要支援 and the 予防
        ' prefix.
        Dim サービス種類 As Integer = 31
        Dim 要支援要介護 As String = "要介護"
        Dim 予防 As String = ""
        If is予防 Then
            サービス種類 = 34
            要支援要介護 = "要支援"
            予防 = "予防"
        End If
        Dim strサービス種類名称 As String = C請求_基本.Getサービス種類名称(サービス種類, en.Getサービス種類名称_オプション.番号つき)
        ' Shared by all seven users and never reset, so weekly keys are numbered continuously
        ' across them.
        Dim i利用者_通算日数 As Integer = 0
        Dim for名 As New cFor(Of String)(i名_全角, cFor(Of String).en処理順.先頭から)
        For Each 名 As String In for名
            Dim p職員名 As String = ""
            Dim iフリガナ As String = ""
            p職員名 &= i名_俗(for名._pInt処理中Index)
            iフリガナ &= i名_職員_カナ(for名._pInt処理中Index)

            Dim i利用者_本体 As cデータ_利用者_基本 = Nothing
            ' Only the one-character profession name is checked. An existing user is asserted and
            ' skipped, and none of that profession's rows are created.
            If find利用者By氏名(i姓, p職員名) Is Nothing Then
                i利用者_本体 = New cデータ_利用者_基本
                With i利用者_本体
                    .姓 = i姓
                    .名 = p職員名
                    .姓_ﾌﾘｶﾞﾅ = i姓_カナ
                    .名_ﾌﾘｶﾞﾅ = iフリガナ
                    .性別 = "女性"
                    .生年月日 = CDate("昭和5年6月1日")
                    .担当者コード_利用者 = mデータ_職員.SyokuinCode
                    .サービス開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), -1)
                End With
                s_create利用者基本情報(adoObj, i利用者_本体)

                io利用者連続登録時の基数 += i開始月
                ' Every user here gets care level １, for example 要介護１ or, with is予防, 要支援１.
                s_create被保険者証情報(adoObj, i利用者_本体.PK_利用者, False, 要支援要介護 & "１", i居宅介護支援事業所キャッシュ, False, False, io利用者連続登録時の基数, False, False)

                mFK_利用者_新規追加後 = i利用者_本体.PK_利用者
                If dlg IsNot Nothing Then
                    With dlg
                        If .pbar進行状況.Value + 1 <= .pbar進行状況.Maximum Then
                            .pbar進行状況.Value += 1
                        Else : fc._Assert(False, "利用者カウンタ オーバー？")
                        End If
                        .Refresh()
                        .lblMsg.Text = strサービス種類名称 & "　" & i利用者_本体.姓 & " " & i利用者_本体.名 & " を作成中..."
                        .lblMsg.Refresh()
                        fc._DoEvents()
                    End With
                End If
            Else : fc._Assert(False, "同一利用者が存在 - " & i姓 & " " & p職員名)
                Continue For
            End If

            ' Same header key form as in the 複合型 method. Each weekly row of this user points to
            ' it.
            Dim c月単位_基本 As New c請求_月単位情報(i利用者_本体.PK_利用者, i作成年月)
            With c月単位_基本
                .PK_XXメイン = i利用者_本体.PK_利用者 & "_" & i作成年月 & "_0"
                .XX_状態 = "暫定"
                .ケアプラン_担当者コード = mデータ_職員.SyokuinCode
                .ケアプラン_担当者名 = mデータ_職員.氏名
                .ケアプラン_専門員番号 = mデータ_職員.SenmonCode
                For Each adoObjWK As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
                    With adoObjWK
                        .Append()
                    End With
                    .SaveData_Ado(adoObj, en.プランまたは実績.プラン)
                Next


            End With


            ' The filters below decide which combinations each profession gets. Rows per
            ' profession: 医 4, 歯 2, 剤 12, 薬 8, 栄 2, 衛 2, 看 4.
            Dim for減 As New cFor(Of String)(i名_記号, cFor(Of String).en処理順.先頭から)
            For Each 減 As String In for減
                Dim for記号 As New cFor(Of String)(i名_記号_カナ, cFor(Of String).en処理順.先頭から)
                For Each 記号 As String In for記号
                    ' Only 医 takes the non-empty 記号 values Ⅰ and Ⅱ. 医 skips the empty one, and
                    ' every other profession takes only the empty one.
                    If "" <> 記号 Then
                        If "医" = i名_俗(for名._pInt処理中Index) Then
                            ' 調整なし
                        Else
                            Continue For
                        End If
                    Else
                        If "医" = i名_俗(for名._pInt処理中Index) Then
                            Continue For
                        End If
                    End If
                    Dim for減ない As New cFor(Of String)(i名_減, cFor(Of String).en処理順.先頭から)
                    For Each 減ない As String In for減ない
                        ' 剤 and 薬 take the non-empty values １ and ２. 薬 also skips the empty value,
                        ' so it never runs without one, while 剤 runs with all three.
                        If "" <> 減ない Then
                            If "薬" = i名_俗(for名._pInt処理中Index) _
                                OrElse "剤" = i名_俗(for名._pInt処理中Index) Then
                                ' 調整なし
                            Else
                                Continue For
                            End If
                        Else
                            If "薬" = i名_俗(for名._pInt処理中Index) Then
                                Continue For
                            End If
                        End If

                        Dim for特薬 As New cFor(Of String)(i名_減_カナ, cFor(Of String).en処理順.先頭から)
                        For Each 特薬 As String In for特薬
                            ' The 特薬 option is kept only for 剤 and 薬, and each of them runs once
                            ' with it and once without.
                            If "" <> 特薬 Then
                                If "薬" = i名_俗(for名._pInt処理中Index) _
                                    OrElse "剤" = i名_俗(for名._pInt処理中Index) Then
                                    ' 調整なし
                                Else
                                    Continue For
                                End If
                            End If
                            ' フル登録
                            Dim for准看 As New cFor(Of String)(i名_准看, cFor(Of String).en処理順.先頭から)
                            For Each 准看 As String In for准看
                                ' The 准看 option is kept only for 看, which therefore produces a
                                ' second row per 減.
                                If "" <> 准看 Then
                                    If "看" = i名_俗(for名._pInt処理中Index) Then
                                        ' 調整なし
                                    Else
                                        Continue For
                                    End If
                                End If

                                Dim c週間_基本 As New c週間DB_データ
                                With c週間_基本
                                    ._対象年月 = i作成年月
                                    .更新キー = Guid.NewGuid.ToString
                                    ' Advanced for every weekly row, and gives that row's key
                                    ' suffix.
                                    i利用者_通算日数 += 1
                                    .FK_利用者 = i利用者_本体.PK_利用者
                                    .FK_プラン_メイン = c月単位_基本.PK_XXメイン
                                    .PK_プラン_居宅週間 = .FK_プラン_メイン & "_" & Format(i利用者_通算日数, "0000")
                                    .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者
                                    .対象_サービス種類 = strサービス種類名称
                                    ' The default name is prefix, profession and 居宅療養. Outside 予防,
                                    ' 医 and 歯 use 居宅療養管理指導 instead, as in 医師居宅療養管理指導.
                                    Dim サービス種名 As String = 予防 & 名 & "居宅療養"
                                    If "" = 予防 Then
                                        If "医" = i名_俗(for名._pInt処理中Index) _
                                            OrElse "歯" = i名_俗(for名._pInt処理中Index) Then
                                            サービス種名 = 名 & "居宅療養管理指導"
                                        End If
                                    End If

                                    ' For 薬剤師Ⅰ and 薬剤師Ⅱ the trailing numeral moves after 居宅療養, so
                                    ' 薬剤師Ⅱ becomes 薬剤師居宅療養Ⅱ, with 予防 in front when set.
                                    If 0 < InStr(名, "Ⅰ") OrElse 0 < InStr(名, "Ⅱ") Then
                                        サービス種名 = 予防 & Mid(名, 1, Len(名) - 1) & "居宅療養" & Mid(名, Len(名))
                                    End If

                                    Dim サービス詳細 As String = ""
                                    .対象_曜日 = "月曜日"
                                    .サービス開始日時 = CDate("2099-01-01" & " " & "9:00")
                                    ' The 記号 (医 only) goes first in the detail. Ⅱ moves the start
                                    ' to 11:00.
                                    If "" <> 記号 Then
                                        サービス詳細 &= 記号
                                        If "Ⅱ" = 記号 Then
                                            .サービス開始日時 = CDate("2099-01-01" & " " & "11:00")
                                        End If
                                    End If
                                    ' Always true, because 減 is Ⅰ or Ⅱ. 医 and 剤 map Ⅰ/Ⅱ to １/２,
                                    ' and ２ also moves to Wednesday.
                                    If "" <> 減 Then
                                        If "医" = i名_俗(for名._pInt処理中Index) Then
                                            If "Ⅰ" = 減 Then
                                                サービス詳細 &= "１"
                                            Else
                                                .対象_曜日 = "水曜日"
                                                サービス詳細 &= "２"
                                            End If
                                        ElseIf "剤" = i名_俗(for名._pInt処理中Index) Then
                                            If "Ⅰ" = 減 Then
                                                サービス詳細 &= "１"
                                            Else
                                                .対象_曜日 = "水曜日"
                                                サービス詳細 &= "２"
                                            End If
                                        ElseIf "薬" = i名_俗(for名._pInt処理中Index) Then
                                            ' 薬 combines 減 with 減ない into four numbers. Ⅰ with １
                                            ' gives １ (Monday). Ⅰ with ２ gives ２ (Tuesday). Ⅱ with
                                            ' １ gives ３ (Wednesday). Ⅱ with ２ gives ４ (Thursday).
                                            If "Ⅰ" = 減 Then
                                                If "１" = 減ない Then
                                                    サービス詳細 &= "１"
                                                Else
                                                    .対象_曜日 = "火曜日"
                                                    サービス詳細 &= "２"
                                                End If
                                            Else
                                                .対象_曜日 = "水曜日"
                                                If "１" = 減ない Then
                                                    サービス詳細 &= "３"
                                                Else
                                                    .対象_曜日 = "木曜日"
                                                    サービス詳細 &= "４"
                                                End If
                                            End If
                                        Else
                                            サービス詳細 &= 減
                                            ' Remaining professions append Ⅰ or Ⅱ as-is. For
                                            ' example, 歯 with Ⅱ yields 歯科医師居宅療養管理指導Ⅱ on Wednesday.
                                            If "Ⅱ" = 減 Then
                                                .対象_曜日 = "水曜日"
                                            End If
                                        End If
                                    End If
                                    ' The 特薬 and 准看 suffixes follow a middle dot and fix the start
                                    ' at 11:00 and 12:00 respectively. Because they come later,
                                    ' these assignments override the 11:00 set by 記号 Ⅱ.
                                    If "" <> 特薬 Then
                                        サービス詳細 &= "・" & 特薬
                                        .サービス開始日時 = CDate("2099-01-01" & " " & "11:00")
                                    End If
                                    If "" <> 准看 Then
                                        サービス詳細 &= "・" & 准看
                                        .サービス開始日時 = CDate("2099-01-01" & " " & "12:00")
                                    End If

                                    ' Each weekly row lasts one hour. For example, 薬 with Ⅱ, ２ and
                                    ' 特薬 gives 薬剤師居宅療養Ⅱ４・特薬 on Thursday, 11:00 to 12:00.
                                    .サービス終了日時 = DateAdd(DateInterval.Minute, 60, .サービス開始日時)
                                    .対象_サービスコード名称 = サービス種名 & サービス詳細


                                    ' As in the 複合型 branch, an unmatched name only asserts, and
                                    ' the row is saved with whatever code came back.
                                    .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), fc.ToInt(.対象_サービス種類, False), .対象_サービスコード名称)
                                    If "" = .対象_サービスコード Then
                                        fc._Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)
                                    End If

                                    ' Each loop pass appends one T_予定管理_居宅週間 row, fills it from
                                    ' c週間_基本 and commits it with Update.
                                    For Each adoObjWK As cAdo In New SelectAppend("T_予定管理_居宅週間", adoObj)
                                        With adoObjWK
                                            .Append()

                                        End With
                                        .SaveData_Ado(adoObjWK)
                                        adoObjWK.Update()
                                    Next
                                End With
                            Next
                        Next
                    Next
                Next
            Next
        Next
    End Sub

End Class
