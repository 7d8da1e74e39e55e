' Generates sample preventive-care users for a target month, one user for each combination of
' support level, penalty condition (定超/人欠 or none) and daily proration. Each user gets basic info,
' an insurance certificate, a provisional monthly plan header and one schedule line. Both methods
' run nested cFor loops over small string arrays. The loop positions pick matching suffixes for
' the user's given name and kana, and the loop elements build the service name that Ver4対応_サービスコード
' turns into a service code. When find利用者By氏名 already finds the name, an assertion fires and that
' combination is skipped. Prorated combinations write a row to T_予定管理_居宅月間 and the others write a
' weekly row to T_予定管理_居宅週間, while an optional progress dialog is advanced once per created user.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form

#Region " 改造中 "

    ''' <summary>
    ''' Creates up to 12 users for service type 65 (3 penalty kinds × 2 support levels × prorated or
    ''' not). Only the first entry of i事業所情報List is read. io利用者連続登録時の基数 is ByRef, so the caller sees
    ''' it grow by 13 for each user actually created.
    ''' </summary>
    Private Sub create65_予防通所介護スケジュール(ByVal adoObj As cAdo, _
     ByVal i作成年月 As Integer, _
     ByVal i事業所情報List() As cデータ_登録_事業所, _
     ByRef io利用者連続登録時の基数 As Integer, _
     ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo, _
     ByVal i姓 As String, _
     ByVal i姓_カナ As String, _
     ByVal dlg As d請求計算_進行状況)

        ' Step added to io利用者連続登録時の基数 before each insurance certificate is created; skipped
        ' duplicates do not add it.
        Const i要支度段階区分 As Integer = 13

        Const iサービス種類コード数値 As Integer = 65
        ' Display name with its number, used in progress messages and stored as 対象_サービス種類;
        ' fc.ToInt later turns it into the numeric type for the code lookup.
        Dim sサービス種類 As String = c請求_基本.Getサービス種類名称(iサービス種類コード数値, en.Getサービス種類名称_オプション.番号つき)

        ' Penalty kinds, in full form for service names. lll holds the short suffixes at the same
        ' positions for given names, so both arrays must stay the same length and order.
        Dim l As String() = (New String(3 - 1) {"", "定超", "人欠"})
        Dim l_KK As String() = (New String(2 - 1) {"１", "２"})

        Dim i_工程内カウント処理中Arr As Integer
        Dim i_居宅月間_工程内カウント As Integer

        Dim i_日割開始日 As Integer
        Dim i_日割終了日 As Integer

        ' kk mirrors l_KK and is indexed by the support-level loop position to build the given
        ' name.
        Dim kk As String() = (New String(2 - 1) {"１", "２"})
        Dim lll As String() = (New String(3 - 1) {"", "超", "欠"})
        Dim s日割List As String() = (New String(2 - 1) {"", "日割"})

        '最初に行数を求めておく
        If (dlg IsNot Nothing) Then
            dlg.pbar進行状況.Value = 0
            ' 2 × 3 × 2 = 12 rows, which must equal the number of loop iterations or the overflow
            ' assertion below will fire.
            dlg.Total利用者数 = _
             l_KK.Length * l.Length * s日割List.Length
            dlg.pbar進行状況.Maximum = dlg.Total利用者数
        End If

        Dim l_処理 As cFor(Of String)

        i_居宅月間_工程内カウント = 0

        ' Every prorated record uses day 1 to day 1 of the month.
        i_日割開始日 = 1
        i_日割終了日 = 1

        ' Loop order is penalty kind, then support level, then proration, so users are created in
        ' that nesting order.
        Dim l_区分 As New cFor(Of String)(l, cFor(Of String).en処理順.先頭から)
        For Each hihoken As String In l_区分
            l_処理 = New cFor(Of String)(l_KK, cFor(Of String).en処理順.先頭から)
            For Each Kkk As String In l_処理
                Dim l_日割 As New cFor(Of String)(s日割List, cFor(Of String).en処理順.先頭から)
                For Each 別 As String In l_日割
                    Dim sTen As String = ""
                    Dim s姓_ふり As String = ""
                    ' The kana encodes the three loop positions. For example, proration 1, penalty
                    ' 1 and level 1 give "ﾋ1ｹﾞﾝ1ｶ1".
                    s姓_ふり &= "ﾋ" & l_日割._pInt処理中Index.ToString("0")
                    s姓_ふり &= "ｹﾞﾝ" & l_区分._pInt処理中Index.ToString
                    s姓_ふり &= "ｶ" & l_処理._pInt処理中Index.ToString

                    ' Builds the given name from the level digit, then "日" if prorated, then the
                    ' short penalty suffix. For example, level "２", prorated and "定超" give "２日超";
                    ' level "１", not prorated, no penalty give "１".
                    sTen &= kk(l_処理._pInt処理中Index)
                    If "" <> 別 Then
                        ' Only reached with the second proration entry, whose position selects
                        ' "日".
                        sTen &= (New String(1) {"", "日"})(l_日割._pInt処理中Index)

                    End If
                    If "" <> hihoken Then
                        sTen &= lll(l_区分._pInt処理中Index)
                    End If
                    Dim x利用者 As cデータ_利用者_基本 = Nothing
                    ' The surname plus the generated given name identifies the user; an existing
                    ' match sends control to the assertion branch.
                    If Me.find利用者By氏名(i姓, sTen) Is Nothing Then
                        x利用者 = New cデータ_利用者_基本
                        With x利用者
                            .姓 = i姓
                            .名 = sTen
                            .姓_ﾌﾘｶﾞﾅ = i姓_カナ
                            .名_ﾌﾘｶﾞﾅ = s姓_ふり

                            .性別 = "女性"
                            .生年月日 = CDate("昭和5年6月1日")

                            .担当者コード_利用者 = Me.mデータ_職員.SyokuinCode

                            ' Passes -1 to 翌月または前月 on the first day of the target month, so the
                            ' start date is offset from the plan month.
                            .サービス開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), -1)

                        End With
                        s_create利用者基本情報(adoObj, x利用者)

                        ' Incremented before the certificate call so that each certificate gets a
                        ' distinct value. For example, starting from 0, the third created user
                        ' passes 39.
                        io利用者連続登録時の基数 += i要支度段階区分

                        ' The care level comes from the support-level element, giving "要支援１" or
                        ' "要支援２".
                        s_create被保険者証情報(adoObj _
                                    , x利用者.PK_利用者 _
                                    , False _
                                    , "要支援" & _
                                    Kkk _
                                    , i居宅介護支援事業所キャッシュ _
                                    , False, False _
                                    , io利用者連続登録時の基数, False, False)


                        ' Overwritten on every creation, so after the loops it holds the key of
                        ' the last user created.
                        mFK_利用者_新規追加後 = x利用者.PK_利用者

                        If (dlg IsNot Nothing) Then
                            With dlg
                                ' Guards against advancing past the maximum computed above; the
                                ' overflow is only asserted, and the bar is left unchanged.
                                If .pbar進行状況.Value + 1 > .pbar進行状況.Maximum Then
                                    fc._Assert(False, "利用者カウンタ オーバー？")
                                Else
                                    .pbar進行状況.Value += 1
                                End If
                                .Refresh()
                                .lblMsg.Text = _
                                 sサービス種類 & "　" & _
                                 x利用者.姓 & " " & x利用者.名 & _
                                 " を作成中..."
                                .lblMsg.Refresh()
                                ' Lets the form repaint and process messages between users during
                                ' a long batch.
                                fc._DoEvents()
                            End With
                        End If
                    Else

                        fc._Assert(False, "同一利用者が存在 - " & i姓 & " " & sTen)
                        ' Continue For applies to the innermost (proration) loop, so only this
                        ' combination is skipped, and neither the progress bar nor the counter
                        ' moves.
                        Continue For
                    End If
                    Dim x_月単位情報 As New c請求_月単位情報(x利用者.PK_利用者, i作成年月)

                    With x_月単位情報
                        ' Key form is user key, month and a trailing 0. For example, user "U1" and
                        ' month 202404 give "U1_202404_0"; the schedule rows below reference this
                        ' key.
                        .PK_XXメイン = x利用者.PK_利用者 & "_" & i作成年月 & "_" & 0
                        .XX_状態 = "暫定"

                        .ケアプラン_担当者コード = Me.mデータ_職員.SyokuinCode
                        .ケアプラン_担当者名 = Me.mデータ_職員.氏名
                        .ケアプラン_専門員番号 = Me.mデータ_職員.SenmonCode


                        ' Only prorated users get the day-range fields on the monthly header; the
                        ' others keep their defaults.
                        If "" <> 別 Then
                            '日割
                            .対象_65_給付単位_日割有無 = True
                            .対象_65_給付単位_日割1_開始日 = i_日割開始日

                            .対象_65_給付単位_日割1_終了日 = i_日割終了日
                        End If

                        ' Appends a record for the monthly header inside the SelectAppend
                        ' iteration over T_予定管理_月単位情報, then saves the header as plan data.
                        For Each ado As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
                            ado.Append()

                            .SaveData_Ado(adoObj, en.プランまたは実績.プラン)
                        Next
                    End With

                    ' Prorated users get a month-level schedule row instead of a weekly pattern.
                    If "" <> 別 Then

                        Dim c As New c月間DB_データ()
                        With c
                            .更新キー = System.Guid.NewGuid.ToString 

                            .FK_XXメイン = x_月単位情報.PK_XXメイン

                            .FK_利用者 = x利用者.PK_利用者

                            ' All offices and addition settings come from the first registered
                            ' office entry.
                            .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者
                            .対象_XX_サービス提供体制強化加算 = i事業所情報List(0).詳細_介護予防通所介護_サービス提供体制強化加算
                            .対象_XX_介護職員処遇改善加算 = i事業所情報List(0).詳細_介護予防通所介護_介護職員処遇改善加算

                            .対象_サービス種類 = sサービス種類
                            .対象_XX_日割開始日 = i_日割開始日
                            .対象_XX_日割終了日 = i_日割終了日

                            ' Every optional addition flag is set to the "none" value so that only
                            ' the base service is scheduled.
                            .対象_6X_運動器機能 = cVal._1なし

                            .対象_6X_栄養改善 = cVal._1なし

                            .対象_6X_口腔機能向上 = cVal._1なし

                            .対象_65_生活機能向上グループ活動加算 = cVal._1なし

                            .対象_6X_事業所評価 = cVal._1なし
                            .対象_6X_選択的サービス複数実施加算 = cVal._1なし

                            ' Starts at 9:00 on the first day of the target month and lasts two
                            ' hours.
                            .サービス開始日時 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.西暦YM_Int2Date月初(i作成年月)) & " 9:00")

                            .サービス終了日時 = DateAdd(DateInterval.Hour, 2, .サービス開始日時)
                            ' Service name pattern is base name, level, optional "・" plus penalty,
                            ' then "・日割". For example: "予防通所介護２・定超・日割".
                            .対象_サービスコード名称 = "予防通所介護" & Kkk
                            If "" <> hihoken Then
                                .対象_サービスコード名称 &= "・" & hihoken
                            End If
                            .対象_サービスコード名称 &= "・日割"
                            ' Looks up the code valid for the target month from the service type
                            ' number and the composed name.
                            .対象_サービスコード = _
                             Ver4対応_サービスコード.Getサービス名称からサービスコード( _
                              fc.d日付関係.西暦YM_Int2Date月初(i作成年月), _
                              fc.ToInt(.対象_サービス種類, False), _
                              .対象_サービスコード名称)

                            ' An empty code only triggers an assertion; the row is still written.
                            If (.対象_サービスコード = "") Then
                                fc._Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)
                            End If


                            ' Appends, fills and commits one row per prorated user in T_予定管理_居宅月間.
                            For Each ado二 As cAdo In New SelectAppend("T_予定管理_居宅月間", adoObj)
                                ado二.Append()

                                c.SaveData_Ado(ado二, en.プランまたは実績.プラン)

                                ado二.Update()
                            Next

                        End With
                    Else
                        ' Non-prorated users get one weekly pattern row.
                        Dim c As New c週間DB_データ()
                        With c

                            ._対象年月 = i作成年月
                            .更新キー = System.Guid.NewGuid.ToString 
                            ' The counter is shared across all users in this call and advances
                            ' only here, so suffixes keep counting across users instead of
                            ' restarting at 1.
                            i_居宅月間_工程内カウント += 1

                            .FK_利用者 = x利用者.PK_利用者
                            .FK_プラン_メイン = x_月単位情報.PK_XXメイン

                            ' For example, the third weekly row, for a header "U1_202404_0", gets
                            ' "U1_202404_0_0003".
                            .PK_プラン_居宅週間 = .FK_プラン_メイン & "_" & _
                             i_居宅月間_工程内カウント.ToString("0000")

                            .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者
                            .対象_XX_サービス提供体制強化加算 = i事業所情報List(0).詳細_介護予防通所介護_サービス提供体制強化加算
                            .対象_XX_介護職員処遇改善加算 = i事業所情報List(0).詳細_介護予防通所介護_介護職員処遇改善加算

                            .対象_6X_運動器機能 = cVal._1なし()
                            .対象_6X_栄養改善 = cVal._1なし()
                            .対象_6X_口腔機能向上 = cVal._1なし()
                            .対象_65_生活機能向上グループ活動加算 = cVal._1なし
                            .対象_6X_事業所評価 = cVal._1なし()
                            .対象_6X_選択的サービス複数実施加算 = cVal._1なし()
                            .対象_サービス種類 = sサービス種類

                            Dim s_サービス名 As String = "予防通所介護" & Kkk
                            Dim s項目 As String = ""
                            If "" <> hihoken Then
                                s項目 &= "・" & hihoken
                            End If

                            ' Element 0 of the weekday list, so every weekly row is on Monday.
                            .対象_曜日 = (New String(7 - 1) {"月曜日", "火曜日", "水曜日", "木曜日", "金曜日", "土曜日", "日曜日"})(0)
                            i_工程内カウント処理中Arr = 0

                            ' The date part is fixed and only the 9:00 to 11:00 time slot comes
                            ' from these values; the duration is 120 minutes, matching the monthly
                            ' branch.
                            .サービス開始日時 = CDate("2099-01-01 9:00")
                            .サービス終了日時 = DateAdd(DateInterval.Minute, 120, .サービス開始日時)

                            ' Same naming as the monthly branch but without "・日割". For example:
                            ' "予防通所介護１・人欠".
                            .対象_サービスコード名称 = s_サービス名 & s項目
                            .対象_サービスコード = _
                             Ver4対応_サービスコード.Getサービス名称からサービスコード( _
                              fc.d日付関係.西暦YM_Int2Date月初(i作成年月), _
                              fc.ToInt(.対象_サービス種類, False), _
                              .対象_サービスコード名称)


                            If (.対象_サービスコード = "") Then
                                fc._Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)
                            End If

                            ' Inserts the weekly row into T_予定管理_居宅週間; SaveData_Ado is called here
                            ' without the plan/actual argument.
                            For Each ado二 As cAdo In New SelectAppend("T_予定管理_居宅週間", adoObj)
                                ado二.Append()

                                c.SaveData_Ado(ado二)

                                ado二.Update()
                            Next

                        End With
                    End If
                Next

            Next
        Next
    End Sub

    ''' <summary>
    ''' Creates up to 24 users for service type 66 (2 outer levels × 3 penalty kinds × 2 support
    ''' levels × prorated or not). The outer loop position selects the office, so i事業所情報List must
    ''' have at least two entries. io利用者連続登録時の基数 accumulates as in the type 65 generator.
    ''' </summary>
    Private Sub create66_予防通所リハスケジュール(ByVal adoObj As cAdo, _
     ByVal i作成年月 As Integer, _
     ByVal i事業所情報List() As cデータ_登録_事業所, _
     ByRef io利用者連続登録時の基数 As Integer, _
     ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo, _
     ByVal i姓 As String, _
     ByVal i姓_カナ As String, _
     ByVal dlg As d請求計算_進行状況)

        Const i要支度段階区分 As Integer = 13

        Const iサービス種類コード数値 As Integer = 66
        Dim sサービス種類 As String = c請求_基本.Getサービス種類名称(iサービス種類コード数値, en.Getサービス種類名称_オプション.番号つき)

        ' Outer level list; its position also indexes 病老, k十一 and i事業所情報List, so all four must
        ' stay aligned.
        Dim lKK As String() = (New String(2 - 1) {"１", "２"})
        Dim l As String() = (New String(3 - 1) {"", "定超", "人欠"})
        ' Inner support-level list; its element gives the care level and its position indexes
        ' kkkkk for the given name.
        Dim l_KKKK As String() = (New String(2 - 1) {"１", "２"})

        Dim i_工程内カウント処理中Arr As Integer
        Dim i_居宅月間_工程内カウント As Integer

        Dim i_日割開始日 As Integer
        Dim i_日割終了日 As Integer

        Dim kkkkk As String() = (New String(2 - 1) {"１", "２"})
        Dim lll As String() = (New String(3 - 1) {"", "超", "欠"})
        Dim s日割List As String() = (New String(2 - 1) {"", "日割"})


        '最初に行数を求めておく
        If (dlg IsNot Nothing) Then
            dlg.pbar進行状況.Value = 0
            ' 2 × 2 × 3 × 2 = 24, which must match the four nested loops.
            dlg.Total利用者数 = _
             lKK.Length * l_KKKK.Length * l.Length * s日割List.Length
            dlg.pbar進行状況.Maximum = dlg.Total利用者数
        End If

        ' Given-name prefix chosen by the outer loop position: "病" for the first entry and "老" for
        ' the second.
        Dim 病老 As String() = (New String(2 - 1) {"病", "老"})
        ' Kana fragment chosen by the outer loop position, inserted between the penalty position
        ' and "ｶ".
        Dim k十一 As String() = (New String(2 - 1) {"11", "12"})

        i_居宅月間_工程内カウント = 0
        i_日割開始日 = 1
        i_日割終了日 = 1

        ' Loop order is outer level, penalty kind, support level, then proration.
        Dim l_KKfor As New cFor(Of String)(lKK, cFor(Of String).en処理順.先頭から)
        For Each sKK As String In l_KKfor
            Dim l_区分 As New cFor(Of String)(l, cFor(Of String).en処理順.先頭から)
            For Each hihoken As String In l_区分
                Dim l_KKKKfor As New cFor(Of String)(l_KKKK, cFor(Of String).en処理順.先頭から)
                For Each kkkk As String In l_KKKKfor
                    Dim l_日割 As New cFor(Of String)(s日割List, cFor(Of String).en処理順.先頭から)
                    For Each 別 As String In l_日割
                        Dim sTen As String = ""
                        Dim s姓_かな As String = ""

                        s姓_かな &= "ﾋ" & l_日割._pInt処理中Index.ToString
                        s姓_かな &= "ｹﾞﾝ" & l_区分._pInt処理中Index.ToString

                        ' For example, proration 1, penalty 2, outer 0 and inner 1 give
                        ' "ﾋ1ｹﾞﾝ211ｶ1".
                        s姓_かな += k十一(l_KKfor._pInt処理中Index)

                        s姓_かな &= "ｶ" & l_KKKKfor._pInt処理中Index.ToString

                        ' For example, outer "２", inner "１", prorated and "人欠" give "老１日欠".
                        sTen += 病老(l_KKfor._pInt処理中Index)

                        sTen &= kkkkk(l_KKKKfor._pInt処理中Index)
                        If "" <> 別 Then
                            sTen &= (New String(1) {"", "日"})(l_日割._pInt処理中Index)

                        End If
                        If "" <> hihoken Then
                            sTen &= lll(l_区分._pInt処理中Index)
                        End If

                        Dim x利用者 As cデータ_利用者_基本 = Nothing
                        ' A name clash sends control to the assertion branch and skips only this
                        ' combination.
                        If Me.find利用者By氏名(i姓, sTen) Is Nothing Then
                            x利用者 = New cデータ_利用者_基本
                            With x利用者
                                .姓 = i姓
                                .名 = sTen
                                .姓_ﾌﾘｶﾞﾅ = i姓_カナ
                                .名_ﾌﾘｶﾞﾅ = s姓_かな

                                .性別 = "女性"
                                .生年月日 = CDate("昭和5年6月1日")

                                .担当者コード_利用者 = Me.mデータ_職員.SyokuinCode

                                .サービス開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), -1)

                            End With
                            s_create利用者基本情報(adoObj, x利用者)

                            ' Same step of 13 as the type 65 generator, applied only to created
                            ' users.
                            io利用者連続登録時の基数 += i要支度段階区分

                            ' The care level uses the inner loop element, not the outer one.
                            s_create被保険者証情報(adoObj _
                                        , x利用者.PK_利用者 _
                                        , False _
                                        , "要支援" & _
                                        kkkk _
                                        , i居宅介護支援事業所キャッシュ _
                                        , False, False _
                                        , io利用者連続登録時の基数, False, False)


                            ' Holds the key of the last user created once the loops finish.
                            mFK_利用者_新規追加後 = x利用者.PK_利用者

                            If (dlg IsNot Nothing) Then
                                With dlg
                                    If .pbar進行状況.Value + 1 > .pbar進行状況.Maximum Then
                                        fc._Assert(False, "利用者カウンタ オーバー？")
                                    Else
                                        .pbar進行状況.Value += 1
                                    End If
                                    .Refresh()
                                    .lblMsg.Text = _
                                     sサービス種類 & "　" & _
                                     x利用者.姓 & " " & x利用者.名 & _
                                     " を作成中..."
                                    .lblMsg.Refresh()
                                    fc._DoEvents()
                                End With
                            End If
                        Else

                            fc._Assert(False, "同一利用者が存在 - " & i姓 & " " & sTen)
                            ' Skips to the next proration entry without advancing the progress bar
                            ' or the counter.
                            Continue For
                        End If

                        Dim x_月単位情報 As New c請求_月単位情報(x利用者.PK_利用者, i作成年月)

                        With x_月単位情報
                            ' Same key form as type 65: user key, month, then "_0".
                            .PK_XXメイン = x利用者.PK_利用者 & "_" & i作成年月 & "_" & 0
                            .XX_状態 = "暫定"

                            .ケアプラン_担当者コード = Me.mデータ_職員.SyokuinCode
                            .ケアプラン_担当者名 = Me.mデータ_職員.氏名
                            .ケアプラン_専門員番号 = Me.mデータ_職員.SenmonCode


                            ' Type 66 day-range fields; days are 1 to 1, as set before the loops.
                            If "" <> 別 Then
                                '日割
                                .対象_66_給付単位_日割有無 = True
                                .対象_66_給付単位_日割1_開始日 = i_日割開始日

                                .対象_66_給付単位_日割1_終了日 = i_日割終了日
                            End If

                            ' Appends and saves the monthly header as plan data, as in the type 65
                            ' generator.
                            For Each ado As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
                                ado.Append()

                                .SaveData_Ado(adoObj, en.プランまたは実績.プラン)
                            Next
                        End With

                        ' Prorated users get a monthly schedule row, the others a weekly row.
                        If "" <> 別 Then
                            Dim c As New c月間DB_データ()
                            With c
                                .更新キー = System.Guid.NewGuid.ToString 

                                .FK_XXメイン = x_月単位情報.PK_XXメイン

                                .FK_利用者 = x利用者.PK_利用者

                                ' The office comes from the outer loop position: entry 0 for "１"
                                ' and entry 1 for "２".
                                .FK_サービス事業所 = i事業所情報List(l_KKfor._pInt処理中Index).PK_サービス事業者
                                .対象_XX_サービス提供体制強化加算 = i事業所情報List(l_KKfor._pInt処理中Index).詳細_介護予防通所リハ_サービス提供体制強化加算
                                .対象_XX_介護職員処遇改善加算 = i事業所情報List(l_KKfor._pInt処理中Index).詳細_介護予防通所リハ_介護職員処遇改善加算

                                .対象_サービス種類 = sサービス種類


                                .対象_XX_日割開始日 = i_日割開始日
                                .対象_XX_日割終了日 = i_日割終了日

                                ' Unlike the type 65 generator, the group activity addition is not
                                ' set here.
                                .対象_6X_運動器機能 = cVal._1なし

                                .対象_6X_栄養改善 = cVal._1なし

                                .対象_6X_口腔機能向上 = cVal._1なし

                                .対象_6X_事業所評価 = cVal._1なし
                                .対象_6X_選択的サービス複数実施加算 = cVal._1なし

                                ' First day of the target month, 9:00 to 11:00.
                                .サービス開始日時 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.西暦YM_Int2Date月初(i作成年月)) & " 9:00")

                                .サービス終了日時 = DateAdd(DateInterval.Hour, 2, .サービス開始日時)
                                ' Name combines both level digits. For example:
                                ' "予防通所リハビリ２１・人欠・日割".
                                .対象_サービスコード名称 = "予防通所リハビリ" & sKK & kkkk
                                If "" <> hihoken Then
                                    .対象_サービスコード名称 &= "・" & hihoken
                                End If
                                .対象_サービスコード名称 &= "・日割"
                                .対象_サービスコード = _
                                 Ver4対応_サービスコード.Getサービス名称からサービスコード( _
                                  fc.d日付関係.西暦YM_Int2Date月初(i作成年月), _
                                  fc.ToInt(.対象_サービス種類, False), _
                                  .対象_サービスコード名称)


                                ' A missing code is asserted but the row is still saved.
                                If (.対象_サービスコード = "") Then
                                    fc._Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)
                                End If

                                ' One committed row per prorated user in T_予定管理_居宅月間.
                                For Each ado二 As cAdo In New SelectAppend("T_予定管理_居宅月間", adoObj)
                                    ado二.Append()

                                    c.SaveData_Ado(ado二, en.プランまたは実績.プラン)

                                    ado二.Update()
                                Next

                            End With
                        Else
                            ' Weekly pattern row for non-prorated users.
                            Dim c As New c週間DB_データ()
                            With c

                                ._対象年月 = i作成年月
                                .更新キー = System.Guid.NewGuid.ToString 
                                ' Shared counter across this call's users; it gives each weekly
                                ' row key a distinct four-digit suffix.
                                i_居宅月間_工程内カウント += 1

                                .FK_利用者 = x利用者.PK_利用者
                                .FK_プラン_メイン = x_月単位情報.PK_XXメイン

                                ' For example, header "U2_202404_0" with counter 5 gives
                                ' "U2_202404_0_0005".
                                .PK_プラン_居宅週間 = .FK_プラン_メイン & "_" & _
                                 i_居宅月間_工程内カウント.ToString("0000")

                                ' Same office choice by outer position as the monthly branch.
                                .FK_サービス事業所 = i事業所情報List(l_KKfor._pInt処理中Index).PK_サービス事業者
                                .対象_XX_サービス提供体制強化加算 = i事業所情報List(l_KKfor._pInt処理中Index).詳細_介護予防通所リハ_サービス提供体制強化加算
                                .対象_XX_介護職員処遇改善加算 = i事業所情報List(l_KKfor._pInt処理中Index).詳細_介護予防通所リハ_介護職員処遇改善加算

                                .対象_6X_運動器機能 = cVal._1なし()
                                .対象_6X_栄養改善 = cVal._1なし()
                                .対象_6X_口腔機能向上 = cVal._1なし()
                                .対象_6X_事業所評価 = cVal._1なし()
                                .対象_6X_選択的サービス複数実施加算 = cVal._1なし()
                                .対象_サービス種類 = sサービス種類

                                Dim s_サービス名 As String = "予防通所リハビリ" & sKK & kkkk
                                Dim s項目 As String = ""
                                If "" <> hihoken Then
                                    s項目 &= "・" & hihoken
                                End If

                                ' Every weekly row uses Monday, element 0.
                                .対象_曜日 = (New String(7 - 1) {"月曜日", "火曜日", "水曜日", "木曜日", "金曜日", "土曜日", "日曜日"})(0)
                                i_工程内カウント処理中Arr = 0

                                ' Fixed date; only the 9:00 to 11:00 slot is meaningful for the
                                ' pattern.
                                .サービス開始日時 = CDate("2099-01-01 9:00")
                                .サービス終了日時 = DateAdd(DateInterval.Minute, 120, .サービス開始日時)

                                ' For example: "予防通所リハビリ１２" when there is no penalty.
                                .対象_サービスコード名称 = s_サービス名 & s項目
                                .対象_サービスコード = _
                                 Ver4対応_サービスコード.Getサービス名称からサービスコード( _
                                  fc.d日付関係.西暦YM_Int2Date月初(i作成年月), _
                                  fc.ToInt(.対象_サービス種類, False), _
                                  .対象_サービスコード名称)


                                If (.対象_サービスコード = "") Then
                                    fc._Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)
                                End If

                                ' Inserts the weekly row into T_予定管理_居宅週間, mirroring the type 65
                                ' weekly branch.
                                For Each ado二 As cAdo In New SelectAppend("T_予定管理_居宅週間", adoObj)
                                    ado二.Append()

                                    c.SaveData_Ado(ado二)

                                    ado二.Update()
                                Next

                            End With
                        End If
                    Next
                Next

            Next
        Next
    End Sub

#End Region


End Class
