' Generates one test user for each valid combination of care level, visit count (Ⅰ/Ⅱ), visit
' class, per-day proration and assistant-nurse flag for service type 76, and stores plan data for
' each user. For each combination the method builds a given name from the surname and a code. If a
' user with that name already exists, it asserts and skips the combination. Otherwise it creates
' the user and insured-card records, then a monthly plan header. Prorated combinations get a
' monthly schedule row, and the others get a weekly schedule row keyed under the same header. The
' caller's base counter is advanced by reference, and the optional progress dialog advances once
' per created user.
Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form


    Private Sub create76_定期巡回スケジュール(ByVal adoObj As cAdo, ByVal i作成年月 As Integer, ByVal i事業所情報List As cデータ_登録_事業所(), ByRef io利用者連続登録時の基数 As Integer, ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo, ByVal i姓 As String, ByVal i姓_カナ As String, ByVal dlg As d請求計算_進行状況)

        ' These arrays are the combination axes. Each is walked from its first element through
        ' cFor, whose _pInt処理中Index gives the position used when building names.
        Dim x1処理パターン() As String = {"１", "２", "３", "４", "５"}
        Dim x2訪問回数() As String = {"Ⅰ", "Ⅱ"}
        Dim x3訪問区分() As String = {"", "１", "２"}
        Dim x6訪問准看護() As String = {"", "准看"}
        Dim x4訪問曜日() As String = {"", "日割"}

        ' Both arrays are indexed by care-level position. The first gives the character placed in
        ' the given name, and the second gives the two-digit part of the kana name (level １ gives
        ' "11", level ５ gives "15").
        Dim x1利用者表示() As String = {"１", "２", "３", "４", "５"}
        Dim x5訪問実施時間Name() As String = {"11", "12", "13", "14", "15"}

        If Not (dlg Is Nothing) Then
            dlg.pbar進行状況.Value = 0
            ' The maximum is the full product 5×2×3×2×2 = 120. The filters below let 40
            ' combinations through: per level, Ⅰ with class １, Ⅰ with class ２ with and without 准看,
            ' and Ⅱ with no class, each with and without proration. So the bar stops at 40.
            dlg.Total利用者数 = x1処理パターン.Length * x2訪問回数.Length * x3訪問区分.Length * x4訪問曜日.Length * x6訪問准看護.Length
            dlg.pbar進行状況.Maximum = dlg.Total利用者数
        End If

        Dim iサービス種類 As Integer = 76
        ' The name is requested with its number. The same text is later turned into the numeric
        ' type for the service-code lookup by fc.ToInt.
        Dim サービス種類名称 As String = c請求_基本.Getサービス種類名称(iサービス種類, en.Getサービス種類名称_オプション.番号つき)

        ' Running count of weekly rows written during this call. It numbers the weekly primary
        ' keys.
        Dim i人数 As Integer = 0
        ' Proration always covers day 1 to day 1 of the creation month, and neither value changes
        ' inside the loops.
        Dim 日割開始日 As Integer = 1
        Dim 日割終了日 As Integer = 1

        '---サービス_計画_予定 作成-----追加
        Dim iFor_処理パターン As New cFor(Of String)(x1処理パターン, cFor(Of String).en処理順.先頭から)
        For Each x1処理パターン_処理中Val As String In iFor_処理パターン

            Dim iFor_訪問回数 As New cFor(Of String)(x2訪問回数, cFor(Of String).en処理順.先頭から)
            For Each x2訪問回数処理中Val As String In iFor_訪問回数

                Dim iFor_訪問曜日 As New cFor(Of String)(x4訪問曜日, cFor(Of String).en処理順.先頭から)
                For Each x4訪問曜日_処理中Val As String In iFor_訪問曜日

                    Dim iFor_訪問区分 As New cFor(Of String)(x3訪問区分, cFor(Of String).en処理順.先頭から)
                    For Each x3訪問区分_処理中Val As String In iFor_訪問区分

                        ' Visit count Ⅱ is kept only with no class, and Ⅰ only with class １ or ２,
                        ' so an empty class never pairs with Ⅰ.
                        If x2訪問回数処理中Val = "Ⅱ" Then
                            If Not x3訪問区分_処理中Val = "" Then Continue For
                        Else
                            If x2訪問回数処理中Val = "Ⅰ" Then
                                If x3訪問区分_処理中Val = "" Then Continue For
                            End If
                        End If

                        Dim iFor_准看護 As New cFor(Of String)(x6訪問准看護, cFor(Of String).en処理順.先頭から)
                        For Each x6訪問准看護_処理中Val As String In iFor_准看護

                            ' Combined with the class filter, 准看 appears only together with Ⅰ and
                            ' class ２.
                            If Not x6訪問准看護_処理中Val = "" Then
                                If Not x3訪問区分_処理中Val = "２" Then Continue For '連携加算は,看護なしには発生しない
                            End If

                            Dim PK_利用者 As String = ""
                            ' The kana given name is built from each axis position. For example,
                            ' level ３, proration, Ⅰ, class ２ and 准看 gives "ﾋ1ｶ0ｻ2ｶ13ｼﾞｭﾝ1".
                            Dim 連続登録時の利用者名 As String = ""

                            連続登録時の利用者名 &= "ﾋ" & iFor_訪問曜日._pInt処理中Index
                            連続登録時の利用者名 &= "ｶ" & iFor_訪問回数._pInt処理中Index
                            連続登録時の利用者名 &= "ｻ" & iFor_訪問区分._pInt処理中Index
                            連続登録時の利用者名 &= "ｶ" & x5訪問実施時間Name(iFor_処理パターン._pInt処理中Index)

                            連続登録時の利用者名 &= "ｼﾞｭﾝ" & iFor_准看護._pInt処理中Index

                            ' The given name encodes the combination and must be unique per
                            ' surname, because a match already in place is skipped after the assert.
                            ' Example: level ３, 日割, Ⅰ, class ２, 准看 gives "３日Ⅰ２准".
                            PK_利用者 &= x1利用者表示(iFor_処理パターン._pInt処理中Index)
                            ' The inline array maps proration position 1 to "日". Position 0 never
                            ' reaches it, because the empty value is tested first.
                            If Not x4訪問曜日_処理中Val = "" Then PK_利用者 &= New String() {"", "日"}(iFor_訪問曜日._pInt処理中Index)
                            ' Visit count values are never empty, so Ⅰ or Ⅱ is always appended.
                            If Not x2訪問回数処理中Val = "" Then PK_利用者 &= x2訪問回数処理中Val
                            If Not x3訪問区分_処理中Val = "" Then PK_利用者 &= x3訪問区分_処理中Val
                            If Not x6訪問准看護_処理中Val = "" Then PK_利用者 &= "准"

                            Dim i利用者_ As cデータ_利用者_基本 = Nothing
                            ' Existing users are not overwritten. The else branch asserts and
                            ' moves to the next 准看 value, so no plan rows are written for that
                            ' name.
                            If find利用者By氏名(i姓, PK_利用者) Is Nothing Then
                                '-----新規にデータ構成-----------------

                                i利用者_ = New cデータ_利用者_基本
                                With i利用者_
                                    .姓 = i姓
                                    .名 = PK_利用者
                                    .姓_ﾌﾘｶﾞﾅ = i姓_カナ
                                    .名_ﾌﾘｶﾞﾅ = 連続登録時の利用者名
                                    .性別 = "女性"
                                    .生年月日 = CDate("昭和5年6月1日")
                                    .担当者コード_利用者 = mデータ_職員.SyokuinCode
                                    ' The service start is the first day of the creation month
                                    ' passed to 翌月または前月 with -1.
                                    .サービス開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), -1)
                                End With

                                s_create利用者基本情報(adoObj, i利用者_)
                                ' The base rises by 13 for each newly created user, before the
                                ' insured-card call that receives it by reference. Because the
                                ' parameter is ByRef, the caller sees the accumulated total.
                                io利用者連続登録時の基数 += 13

                                ' The care level text is "要介護" plus the level, for example "要介護３".
                                Call s_create被保険者証情報(adoObj, i利用者_.PK_利用者, False, "要介護" & x1処理パターン_処理中Val, i居宅介護支援事業所キャッシュ, False, False, io利用者連続登録時の基数, False, False)

                                ' This is overwritten for each user, so after the loops it holds
                                ' the key of the last user created.
                                mFK_利用者_新規追加後 = i利用者_.PK_利用者

                                If Not (dlg Is Nothing) Then
                                    With dlg
                                        ' Assigning a Value above Maximum would throw, so an
                                        ' overrun only asserts and the bar stays where it is.
                                        If .pbar進行状況.Value + 1 > .pbar進行状況.Maximum Then
                                            Call fc._Assert(False, "利用者カウンタ オーバー？")
                                        Else
                                            .pbar進行状況.Value += 1
                                        End If
                                        .Refresh()
                                        .lblMsg.Text = サービス種類名称 & "　" & i利用者_.姓 & " " & i利用者_.名 & " を作成中..."
                                        .lblMsg.Refresh()
                                        Call fc._DoEvents()
                                    End With
                                End If

                            Else
                                Call fc._Assert(False, "同一利用者が存在 - " & i姓 & " " & PK_利用者)
                                Continue For
                            End If

                            Dim i請求_月単位用 As New c請求_月単位情報(i利用者_.PK_利用者, i作成年月)
                            With i請求_月単位用
                                ' The header key joins the user key, the creation month and "_0",
                                ' for example user key & "_202404_0". The schedule rows below
                                ' reference it.
                                .PK_XXメイン = i利用者_.PK_利用者 & "_" & i作成年月 & "_0"
                                .XX_状態 = "暫定"
                                .ケアプラン_担当者コード = mデータ_職員.SyokuinCode
                                .ケアプラン_担当者名 = mデータ_職員.氏名
                                .ケアプラン_専門員番号 = mデータ_職員.SenmonCode

                                ' Proration flags on the header are set only for prorated
                                ' combinations, with the fixed day-1 range.
                                If Not x4訪問曜日_処理中Val = "" Then
                                    .対象_76_給付単位_日割有無 = True
                                    .対象_76_給付単位_日割1_開始日 = 日割開始日
                                    .対象_76_給付単位_日割1_終了日 = 日割終了日
                                End If

                                ' Appends a header row to T_予定管理_月単位情報 and saves the monthly info
                                ' as plan data through adoObj.
                                For Each ado As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
                                    ado.Append()
                                    .SaveData_Ado(adoObj, en.プランまたは実績.プラン)
                                Next
                            End With

                            ' Prorated combinations get a monthly schedule row, and all others get
                            ' a weekly row.
                            If Not x4訪問曜日_処理中Val = "" Then
                                Dim i月間 As New c月間DB_データ
                                With i月間
                                    .更新キー = System.Guid.NewGuid.ToString
                                    .FK_XXメイン = i請求_月単位用.PK_XXメイン
                                    .FK_利用者 = i利用者_.PK_利用者
                                    ' Only the first office in the list is used, and an empty
                                    ' array throws here.
                                    .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者
                                    .対象_XX_サービス提供体制強化加算 = i事業所情報List(0).詳細_定期巡回随時訪問介護看護_サービス提供体制強化加算
                                    .対象_XX_介護職員処遇改善加算 = i事業所情報List(0).詳細_定期巡回随時訪問介護看護_介護職員処遇改善加算
                                    .対象_サービス種類 = サービス種類名称
                                    .対象_XX_日割開始日 = 日割開始日
                                    .対象_XX_日割終了日 = 日割終了日
                                    ' The default is class "1.Ⅰ１" without nursing. Class ２
                                    ' switches to "2.Ⅰ２" with a registered nurse, and 准看 changes
                                    ' that to an assistant nurse. Ⅱ uses "3.Ⅱ".
                                    .対象_76_訪問介護看護_訪問介護看護費区分 = "1.Ⅰ１"
                                    .対象_7X_小規模多機能_サービス種別 = en.enumToString(en.定期巡回随時訪問介護看護サービス種別.定期巡回, True)
                                    .対象_76_訪問介護看護_看護サービス = False
                                    If x3訪問区分_処理中Val = "２" Then

                                        .対象_76_訪問介護看護_訪問介護看護費区分 = "2.Ⅰ２"
                                        .対象_76_訪問介護看護_看護サービス = True
                                        .対象_76_訪問介護看護_資格者区分 = "00.正看護師"

                                        If Not x6訪問准看護_処理中Val = "" Then
                                            .サービス開始日時 = CDate("2099-01-01 11:00")
                                            .対象_76_訪問介護看護_資格者区分 = "01.准看護師"
                                        End If
                                    ElseIf x2訪問回数処理中Val = "Ⅱ" Then
                                        .対象_76_訪問介護看護_訪問介護看護費区分 = "3.Ⅱ"
                                    End If
                                    ' The start is recomputed from the creation month and the
                                    ' proration start day, replacing any start set above. For
                                    ' example, 202404 gives 2024/04/01 9:00, and the visit ends
                                    ' two hours later.
                                    .サービス開始日時 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.西暦YM_Int2Date日指定(i作成年月, .対象_XX_日割開始日)) & " 9:00")
                                    .サービス終了日時 = DateAdd(DateInterval.Hour, 2, .サービス開始日時)
                                    ' Example service-code name: "定期巡回随時Ⅰ２３・日割". The 准看 mark is
                                    ' not part of this name.
                                    .対象_サービスコード名称 = "定期巡回随時" & x2訪問回数処理中Val & x3訪問区分_処理中Val & x1処理パターン_処理中Val
                                    .対象_サービスコード名称 &= "・日割"

                                    ' The code is looked up by the month's first day, the numeric
                                    ' service type and the name. An empty result only asserts, and
                                    ' the row is still saved.
                                    .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), fc.ToInt(.対象_サービス種類, False), .対象_サービスコード名称)

                                    If .対象_サービスコード = "" Then
                                        Call fc._Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)
                                    End If

                                    ' Each monthly row is appended, filled from i月間 and committed
                                    ' with Update.
                                    For Each ado As cAdo In New SelectAppend("T_予定管理_居宅月間", adoObj)
                                        ado.Append()
                                        .SaveData_Ado(ado, en.プランまたは実績.プラン)
                                        ado.Update()
                                    Next
                                End With
                            Else
                                Dim i週間 As New c週間DB_データ
                                With i週間
                                    ._対象年月 = i作成年月
                                    .更新キー = System.Guid.NewGuid.ToString
                                    i人数 += 1
                                    .FK_利用者 = i利用者_.PK_利用者
                                    .FK_プラン_メイン = i請求_月単位用.PK_XXメイン
                                    ' The key suffix is the count across the whole call, not per
                                    ' user. For example, the third weekly row gets header key &
                                    ' "_0003".
                                    .PK_プラン_居宅週間 = .FK_プラン_メイン & "_" & Format(i人数, "0000")
                                    .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者

                                    .対象_XX_サービス提供体制強化加算 = i事業所情報List(0).詳細_定期巡回随時訪問介護看護_サービス提供体制強化加算
                                    .対象_XX_介護職員処遇改善加算 = i事業所情報List(0).詳細_定期巡回随時訪問介護看護_介護職員処遇改善加算

                                    .対象_サービス種類 = サービス種類名称

                                    ' This follows the same name pattern as the prorated branch,
                                    ' but appends "・准看" for assistant-nurse combinations, giving
                                    ' for example "定期巡回随時Ⅰ２３・准看".
                                    Dim stコード名フルサイズ As String = "定期巡回随時" & x2訪問回数処理中Val & x3訪問区分_処理中Val & x1処理パターン_処理中Val
                                    Dim st名前 As String = ""
                                    If Not x6訪問准看護_処理中Val = "" Then
                                        st名前 &= "・" & x6訪問准看護_処理中Val
                                    End If
                                    .対象_曜日 = "月曜日"
                                    ' The weekday separates the visit kinds: class ２ goes on
                                    ' Tuesday, Ⅱ on Wednesday, and class １ stays on Monday.
                                    If x3訪問区分_処理中Val = "２" Then .対象_曜日 = "火曜日" Else If x2訪問回数処理中Val = "Ⅱ" Then .対象_曜日 = "水曜日"
                                    .サービス開始日時 = CDate("2099-01-01 9:00")
                                    .対象_76_訪問介護看護_訪問介護看護費区分 = "1.Ⅰ１"
                                    .対象_7X_小規模多機能_サービス種別 = en.enumToString(en.定期巡回随時訪問介護看護サービス種別.定期巡回, True)
                                    .対象_76_訪問介護看護_看護サービス = False

                                    If x3訪問区分_処理中Val = "２" Then
                                        .対象_76_訪問介護看護_訪問介護看護費区分 = "2.Ⅰ２"
                                        .対象_76_訪問介護看護_看護サービス = True
                                        .対象_76_訪問介護看護_資格者区分 = "00.正看護師"

                                        If Not x6訪問准看護_処理中Val = "" Then
                                            .サービス開始日時 = CDate("2099-01-01 11:00")
                                            .対象_76_訪問介護看護_資格者区分 = "01.准看護師"
                                        End If

                                    ElseIf x2訪問回数処理中Val = "Ⅱ" Then
                                        .対象_76_訪問介護看護_訪問介護看護費区分 = "3.Ⅱ"
                                    End If
                                    ' Each weekly visit lasts one hour: 9:00–10:00, or 11:00–12:00
                                    ' for 准看.
                                    .サービス終了日時 = DateAdd(DateInterval.Minute, 60, .サービス開始日時)

                                    .対象_サービスコード名称 = stコード名フルサイズ & st名前

                                    .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), fc.ToInt(.対象_サービス種類, False), .対象_サービスコード名称)

                                    If .対象_サービスコード = "" Then
                                        Call fc._Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)
                                    End If

                                    ' Appends one weekly row, fills it from i週間 and commits it
                                    ' with Update.
                                    For Each ado As cAdo In New SelectAppend("T_予定管理_居宅週間", adoObj)
                                        ado.Append()
                                        .SaveData_Ado(ado)
                                        ado.Update()
                                    Next

                                End With
                            End If
                        Next

                    Next

                Next

            Next

        Next

    End Sub

End Class
