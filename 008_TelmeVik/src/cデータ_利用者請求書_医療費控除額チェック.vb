' Flags users whose invoices carry a medical-expense deduction amount but whose month looks like
' it needs a manual check. For each month in the range, it first builds the list of eligible users
' and selects the error-free ones. It then runs the invoice calculation through c印刷_利用者請求書.
' Finally it reads that class's shared result lists, collects per-user flags from cost reductions,
' public expense, limit overruns and scheduled services, and combines them into check rules. Each
' hit is added to 医療費控除額_計算結果_リスト with one message per fired rule.
Option Strict Off
Option Explicit On

Public Class cデータ_利用者請求書_医療費控除額チェック

    ''' <summary>
    ''' Holds the month currently being prepared. The calculation is passed this value, so it must
    ''' be set before the user list is calculated.
    ''' </summary>
    Public 請求対象年月YYYYMM_開始 As Integer
    ''' <summary>
    ''' Only added to, never cleared here, so hits from every processed month and every call
    ''' accumulate.
    ''' </summary>
    Public 医療費控除額_計算結果_リスト As New List(Of c医療費控除額_計算結果)
    ''' <summary>
    ''' Rebuilt for each month. It holds every user, including those with errors; only entries with
    ''' Is選択済み go on to the calculation.
    ''' </summary>
    Private m全体_利用者リスト As New List(Of cデータ_請求手順_利用者別)
    ''' <summary>
    ''' Indexed by service type 0 to 99 and reset each month. True marks a type passed to the
    ''' calculation as one of the company's own.
    ''' </summary>
    Private m自社サービス種類リスト(99) As Boolean
    ''' <summary>
    ''' The selected users, sorted by kana name, that are handed to the calculation.
    ''' </summary>
    Private m計算用_請求JOB_利用者List() As cデータ_請求手順_利用者別
    Private m印刷_請求計算 As c印刷_利用者請求書
    Public Sub 利用者請求書_医療費控除額チェック(ByVal i対象年月_開始_YYYYMM As Integer, ByVal i対象年月_終了_YYYYMM As Integer)

        Dim my状態表示用 As String = ""

        '終了年月が前であれば[開始]を[終了]の月で更新する
        If i対象年月_開始_YYYYMM > i対象年月_終了_YYYYMM Then
            ' A reversed range shrinks to the end month. For example, start 202405 with end 202403
            ' processes only 202403.
            i対象年月_開始_YYYYMM = i対象年月_終了_YYYYMM
        End If

        '開始月～終了月を１月単位で処理
        While i対象年月_開始_YYYYMM <= i対象年月_終了_YYYYMM

            '=== 全ての利用者リストの作成 ================================================
            make初期_利用者リスト(i対象年月_開始_YYYYMM, my状態表示用)
            '============================================================================

            '=== 請求計算処理 ===========================================================
            If exec請求JOB_計算処理() = False Then
                Exit Sub
            End If
            ' A shared interrupt flag. Answering No clears it so the remaining months still run.
            If c印刷_利用者請求書.Is処理中断 Then
                If MsgBox("処理を中断しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Exit Sub
                Else
                    c印刷_利用者請求書.Is処理中断 = False
                End If
            End If
            '============================================================================
            Debug.Print("利用者 件数:" & c印刷_利用者請求書.請求計算結果_利用者リスト.Count)
            Debug.Print("請求書 件数:" & c印刷_利用者請求書.請求書データ_リスト.Count)

            ' Each user's flags start false and are only ever set to True in the loops below.
            For Each d請求計算結果_利用者計算結果_データ As c請求_利用者情報 In c印刷_利用者請求書.請求計算結果_利用者リスト
                Dim d医療費控除額_変換内容 As New c医療費控除額_計算結果
                Dim d医療費控除額_チェック対象 As Boolean

                Debug.Print("氏名：" & d請求計算結果_利用者計算結果_データ.氏名)

                '負担額減額認定証 福祉用具の有無 / 訪問介護の有無 ------------------------------------------------------------
                For Each s負担額減額 As c請求_負担額減額 In d請求計算結果_利用者計算結果_データ.負担額減額リスト
                    ' Only reductions whose payment method contains 受領委任 count. Type 11 sets the
                    ' home-care flag, and type 17 or 67 sets the equipment flag.
                    If 0 < InStr(s負担額減額.助成費の支給方法, "受領委任") Then
                        If s負担額減額.減額対象_サービス種類リスト(11) Then
                            d医療費控除額_変換内容.Is負担額減額_対象サービス種類_訪問介護 = True
                        End If
                        If s負担額減額.減額対象_サービス種類リスト(17) OrElse s負担額減額.減額対象_サービス種類リスト(67) Then
                            d医療費控除額_変換内容.Is負担額減額_対象サービス種類_福祉用具 = True
                        End If
                    End If
                Next
                ''--------------------------------------------------------------------------------------------------------------
                For Each s公費 As c請求_公費情報 In d請求計算結果_利用者計算結果_データ.公費リスト
                    ' When several public-expense entries have a positive amount, the last one's
                    ' amount is kept for the message.
                    If 0 < s公費.本人負担額1 Then
                        d医療費控除額_変換内容.Is公費_本人負担額あり = True
                        d医療費控除額_変換内容.公費_本人負担額 = s公費.本人負担額1
                    End If
                Next

                For Each sd As c請求_基本 In d請求計算結果_利用者計算結果_データ.実績_別表リスト
                    ' Type 99 rows are skipped here. Only rows from the company's own office for
                    ' that type with a full self-pay amount mark an overrun.
                    If 99 <> ToInt(sd.サービス種類, False) Then
                        If sd.FK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(ToInt(sd.サービス種類, False)) Then
                            If 0 < sd.利用者負担額_全額自費分 Then
                                '"支給限度額超過あり"
                                d医療費控除額_変換内容.Is支給限度額超過あり = True
                            End If
                        End If
                    End If
                Next

                '実績_別表リスト == 請求情報 
                For Each sd As c請求_基本 In d請求計算結果_利用者計算結果_データ.実績_別表リスト
                    If sd.FK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(ToInt(sd.サービス種類, False)) Then
                        ' The home-care overrun is taken only from the total row of type 11.
                        If sd.Is合計行 AndAlso ToInt(sd.サービス種類, False) = 11 Then
                            If 0 < sd.利用者負担額_全額自費分 Then
                                d医療費控除額_変換内容.Is訪問介護_支給限度超過あり = True
                            End If
                        End If

                        '訪問介護のスケジュールあり or 福祉用具のスケジュールあり
                        If 0 < sd.公費含む回数(8) Then
                            If is訪問介護サービス_生活援助(sd) Then
                                d医療費控除額_変換内容.Isスケジュール_訪問介護_生活援助のみ = True
                                d医療費控除額_変換内容.Isスケジュール_福祉用具以外 = True
                            Else
                                If sd.Is福祉用具 Then
                                    d医療費控除額_変換内容.Isスケジュール_福祉用具 = True
                                Else
                                    d医療費控除額_変換内容.Isスケジュール_福祉用具以外 = True
                                End If
                            End If
                        End If
                    End If
                Next

                d医療費控除額_チェック対象 = False

                '負担額減額認定証 福祉用具の有無 / 訪問介護の有無 ↓  スケジュール（実績）の有無 ------------------------------------------------------------
                If d医療費控除額_変換内容.Is負担額減額_対象サービス種類_福祉用具 AndAlso _
                   d医療費控除額_変換内容.Isスケジュール_福祉用具 AndAlso _
                   d医療費控除額_変換内容.Isスケジュール_福祉用具以外 Then
                    d医療費控除額_チェック対象 = True
                    d医療費控除額_変換内容.メッセージ_リスト.Add("福祉用具の負担額減額認定証、かつ、その他のスケジュールもあり")
                End If

                ' Rules are independent, so one user can collect several messages. The two
                ' public-expense rules are exclusive, and the 生活援助 one wins.
                If d医療費控除額_変換内容.Is負担額減額_対象サービス種類_訪問介護 AndAlso _
                   d医療費控除額_変換内容.Isスケジュール_訪問介護_生活援助のみ Then
                    d医療費控除額_チェック対象 = True
                    d医療費控除額_変換内容.メッセージ_リスト.Add("訪問介護の負担額減額認定証、かつ、「生活援助のみ」のスケジュールあり")
                End If

                ''--------------------------------------------------------------------------------------------------------------
                If d医療費控除額_変換内容.Is公費_本人負担額あり AndAlso _
                   d医療費控除額_変換内容.Isスケジュール_訪問介護_生活援助のみ Then
                    d医療費控除額_チェック対象 = True
                    d医療費控除額_変換内容.メッセージ_リスト.Add("訪問介護「生活援助のみ」のスケジュール、かつ、本人負担額(" & Format(d医療費控除額_変換内容.公費_本人負担額, "##,##0") & " 円)あり")
                ElseIf d医療費控除額_変換内容.Is公費_本人負担額あり AndAlso _
                       d医療費控除額_変換内容.Isスケジュール_福祉用具 AndAlso _
                       d医療費控除額_変換内容.Isスケジュール_福祉用具以外 Then
                    d医療費控除額_チェック対象 = True
                    d医療費控除額_変換内容.メッセージ_リスト.Add("福祉用具のスケジュール、かつ、本人負担額(" & Format(d医療費控除額_変換内容.公費_本人負担額, "##,##0") & " 円)あり")
                End If

                If d医療費控除額_変換内容.Is訪問介護_支給限度超過あり AndAlso _
                   d医療費控除額_変換内容.Isスケジュール_訪問介護_生活援助のみ Then
                    d医療費控除額_チェック対象 = True
                    d医療費控除額_変換内容.メッセージ_リスト.Add("訪問介護分で自費が発生していて、「生活援助のみ」のスケジュールあり")
                End If

                ''--------------------------------------------------------------------------------------------------------------
                If d医療費控除額_チェック対象 Then
                    ' Inactive users are still reported, only marked with Is無効.
                    Dim di_riyosya As cCashRiyosya = mCashManager.Get利用者情報(d請求計算結果_利用者計算結果_データ.FK_利用者)
                    If di_riyosya.IsYuko = False Then
                        d医療費控除額_変換内容.Is無効 = True
                    End If
                    d医療費控除額_変換内容.利用者計算結果_データ = d請求計算結果_利用者計算結果_データ
                    ' The first invoice with the same user key is attached.
                    For Each d請求書 As cデータ_請求_利用者請求書 In c印刷_利用者請求書.請求書データ_リスト
                        If d請求計算結果_利用者計算結果_データ.FK_利用者 = d請求書.FK_利用者 Then
                            d医療費控除額_変換内容.請求書_データ = d請求書
                            Exit For
                        End If
                    Next

                    ' Flagged users are dropped when no invoice was found or its deduction amount
                    ' is zero or less.
                    If d医療費控除額_変換内容.請求書_データ IsNot Nothing AndAlso _
                       0 < d医療費控除額_変換内容.請求書_データ.医療費控除額 Then
                        医療費控除額_計算結果_リスト.Add(d医療費控除額_変換内容)
                    End If

                End If

            Next
            '============================================================================

            '=== 次の月へ =========================
            i対象年月_開始_YYYYMM = fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i対象年月_開始_YYYYMM), 1))
            '======================================
        End While

    End Sub

    ''' <summary>
    ''' True only for type 11 rows whose name contains 生活 but not 身. For example, a name with 生活援助
    ''' passes, while one with 身体生活 fails.
    ''' </summary>
    Private Shared Function is訪問介護サービス_生活援助( _
                            ByVal sd As c請求_基本) As Boolean

        If ToInt(sd.サービス種類, False) = 11 Then
            If 0 = InStr(sd.サービス名称, "身") AndAlso 0 < InStr(sd.サービス名称, "生活") Then
                Return True
            End If
        End If

        Return False

    End Function

    Private Sub make初期_利用者リスト(ByVal i対象年月_YYYYMM As Integer, _
                                ByRef oMsg As String)

        ' Replaced before any early exit, so a month with no matching office leaves an empty list.
        m全体_利用者リスト = New List(Of cデータ_請求手順_利用者別)
        oMsg = ""
        Dim ok As Boolean
        Dim oA利用者JOB() As cデータ_請求手順_利用者別 = Nothing

        請求対象年月YYYYMM_開始 = i対象年月_YYYYMM

        m自社サービス種類リスト = New Boolean(99) {}

        Dim mt自社情報 As cデータ_登録_自社情報
        Dim m対象年月日 As Date = fc.d日付関係.西暦YM_Int2Date月初(i対象年月_YYYYMM)
        Dim b認証 As Boolean()
        Dim m自社FK_事業所_訪問介護 As String
        Dim m自社FK_事業所_福祉用具 As String

        m自社FK_事業所_訪問介護 = ""
        m自社FK_事業所_福祉用具 = ""
        Dim m管理している事業所種類がある As Boolean
        m管理している事業所種類がある = False

        ' Sized 0 to 100 and filled by Get新認証番号. Only indexes 11 to 98 are read below.
        b認証 = New Boolean(100) {}
        m認証.Get新認証番号(b認証)

        '認証ファイルから全てのサービス種類について
        For i As Integer = 11 To 98
            ' Types 11 and 17 also record the office key. Types 43 and 46 are never marked as own
            ' types.
            If i = 11 AndAlso b認証(i) Then
                '自社事業所情報はサービス種類11について参照する
                m自社FK_事業所_訪問介護 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(11)
                '訪問介護事業所は管理していればOK
                m管理している事業所種類がある = True
                m自社サービス種類リスト(i) = True
            ElseIf i = 17 AndAlso b認証(i) Then
                '自社事業所情報はサービス種類17について参照する
                m自社FK_事業所_福祉用具 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(17)
                m自社サービス種類リスト(i) = True
            ElseIf i <> 43 AndAlso
                i <> 46 AndAlso
                b認証(i) Then
                m管理している事業所種類がある = True
                m自社サービス種類リスト(i) = True
            End If
        Next

        ' Work continues when the type-11 office key is non-empty, or when a managed type exists
        ' and the type-17 office key is non-empty. Otherwise only the message is set.
        If m管理している事業所種類がある = True AndAlso m自社FK_事業所_福祉用具 <> "" Then
            '訪問介護か福祉用具を管理している

        ElseIf m自社FK_事業所_訪問介護 = "" Then
            '訪問介護も福祉用具も管理していない
            oMsg = "医療費控除額要チェックサービス事業所に該当しません。"
            '該当の事業所が存在しない
            Exit Sub
        End If

        ok = True
        '自社事業所情報を取得する
        mt自社情報 = mCashManager.Get自社情報()
        Dim assign As cCashRiyosya

        For Each assign In mCashManager.mRiyosya                    '--- for(1)

            ' Nothing entries are skipped and never added to the list.
            If assign Is Nothing Then

                '処理なし

            Else
                If ok = False AndAlso assign.IsYuko = False Then
                    Continue For
                End If

                Dim myHokensyo As cCashHokensyo = assign.GetHokensyoInf(m対象年月日, False, "")
                Dim d利用者 As New cデータ_請求手順_利用者別

                With d利用者
                    .FK_利用者 = assign.PK_Key
                    .氏名 = assign.simei
                    .氏名_フリガナ = assign.KanaSei & " " & assign.KanaMei
                    .サービス中止日付 = assign.ServiceSyuryoBi
                    .サービス中止理由 = assign.serviceSyuryoRiyu

                    .エラー要因 = en.請求_利用者JOB_定義.エラー_なし
                    .ErrMsg = ""
                    .Is予防 = False
                    .Is他事業所 = False
                    .保険者番号 = ""
                    .被保険者番号 = ""
                    .要介護度 = ""

                    ' Checks run in order and the first matching error wins. The later branches
                    ' only run when no earlier error was found.
                    If assign.PK_Key = "" Then
                        .エラー要因 = en.請求_利用者JOB_定義.エラー_削除された利用者
                        .ErrMsg = "削除された利用者です"
                    ElseIf ok = False AndAlso assign.IsYuko = False Then
                        .エラー要因 = en.請求_利用者JOB_定義.エラー_無効
                        .ErrMsg = "無効な利用者です"

                    ElseIf myHokensyo.HihoNo = "" Then
                        ' Looks the certificate up again at a fixed later date, only to show its
                        ' period in the message.
                        myHokensyo = assign.GetHokensyoInf(New Date(2099, 12, 31), False, "")
                        .エラー要因 = en.請求_利用者JOB_定義.エラー_被保_なし
                        .ErrMsg = "被保険者証が存在しません"
                        If myHokensyo.HihoNo <> "" Then
                            .ErrMsg &= "(" & fc.d日付関係.和暦簡略Dot表示YMD(myHokensyo(False)) & " ～ " & fc.d日付関係.和暦簡略Dot表示YMD(myHokensyo.syuryoBi(False)) & ")"
                        End If

                    Else
                        ' For insured numbers starting with H, a public-expense row whose 制度
                        ' begins with 12 must be valid on the last day of the month.
                        If "H" = Mid(myHokensyo.HihoNo, 1, 1) Then
                            Dim zSyoriTaisyogetsu As Date = fc.d日付関係.月末(m対象年月日)
                            Dim bIsKouhiData As Boolean = False
                            For Each pKouhi As cAdo In New SelectAll("M_利用者情報_公費", _
                                                                     "[FK_利用者] = '" & Replace(assign.PK_Key, "'", "''") & "' And " & _
                                                                         "'" & fc.d日付関係.西暦YMD(zSyoriTaisyogetsu) & "' Between [有効期間_開始] And [有効期間_終了] And " & _
                                                                         "SubString([制度], 1, 2) = '12'", _
                                                                     "", fc.AdoObj_Seq)
                                bIsKouhiData = True
                            Next
                            If bIsKouhiData = False Then
                                .エラー要因 = en.請求_利用者JOB_定義.エラー_生保単独利用者で公費が未設定
                                .ErrMsg = "生保単独2号保険者で、生保の公費が存在しません"
                            End If
                        End If

                        ' A 申請区分 without 認定 or その他 sets an error but leaves ErrMsg empty.
                        If InStr(myHokensyo.SinseiKubun, "認定") = 0 AndAlso InStr(myHokensyo.SinseiKubun, "その他") = 0 Then
                            .エラー要因 = en.請求_利用者JOB_定義.エラー_被保険者証_申請区分
                        End If

                        .Is予防 = myHokensyo.IsYobo
                        .Is他事業所 = myHokensyo.IsTajigyosyo
                        .保険者番号 = myHokensyo.HokensyaNo
                        .被保険者番号 = myHokensyo.HihoNo
                        .要介護度 = myHokensyo.Yokaigodo
                    End If
                End With

                ' Only error-free users are selected. When an existing job array is given, only
                ' users found in it are selected, and they take its update key.
                If d利用者.エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                    If Not oA利用者JOB Is Nothing Then

                        Dim Is一致 As Boolean = False
                        Dim j利用者 As cデータ_請求手順_利用者別
                        For Each j利用者 In oA利用者JOB
                            With j利用者
                                If .FK_利用者 = d利用者.FK_利用者 Then
                                    Is一致 = True
                                    d利用者.Is選択済み = True
                                    d利用者.更新キー = .更新キー
                                    d利用者.様式11_タイプ = en.請求_利用者JOB_様式11.なし
                                    d利用者.請求区分_様式７_区分 = False
                                    d利用者.請求区分_様式２_区分 = True
                                    Exit For
                                End If
                            End With
                        Next

                    Else
                        d利用者.Is選択済み = True
                        d利用者.請求区分_様式２_区分 = True
                    End If
                End If
                m全体_利用者リスト.Add(d利用者)
            End If
        Next

        ' Sorted ascending with cCashComparer. The calculation order comes from the kana sort in
        ' calc請求計算.
        m全体_利用者リスト.Sort(New cCashComparer(Of cデータ_請求手順_利用者別)(en.ソート順.昇順))

        Return

    End Sub

    ''' <summary>
    ''' <para>[機能]請求計算を行う関数</para>
    ''' </summary>
    Private Function exec請求JOB_計算処理() As Boolean

        Dim dlg As d請求計算_進行状況          ''画面 
        Dim 計算結果_利用者リスト As New List(Of c請求_利用者情報)

        ' Stays False when the calculation throws, which makes the caller stop the whole month
        ' loop.
        exec請求JOB_計算処理 = False
        dlg = Nothing

        Try
            Using cursor As New cWaitカーソル(Run.メインフレームForm, True)
                calc請求計算(計算結果_利用者リスト, dlg)        '計算
                exec請求JOB_計算処理 = True
            End Using
        Catch win32ex As Exception
            ' The error is shown with its stack trace and then swallowed, so the function simply
            ' returns False.
            MsgBox("請求計算でエラーが発生しました。 - " & win32ex.Message & Chr(13) & win32ex.StackTrace)
        End Try

    End Function

    Private Sub calc請求計算(ByRef o計算結果_利用者リスト As List(Of c請求_利用者情報), ByVal dlg As d請求計算_進行状況)

        Dim aSort順() As String
        Dim i As Integer
        Dim myD請求JOB_利用者 As cデータ_請求手順_利用者別

        i = -1
        ' Sized for all users, then cut down to the selected count. With no selection, i stays -1
        ' and the array becomes empty.
        ReDim m計算用_請求JOB_利用者List(m全体_利用者リスト.Count - 1)
        For Each myD請求JOB_利用者 In m全体_利用者リスト
            With myD請求JOB_利用者
                If .Is選択済み = True Then
                    i = i + 1
                    m計算用_請求JOB_利用者List(i) = myD請求JOB_利用者
                End If
            End With
        Next
        ReDim Preserve m計算用_請求JOB_利用者List(i)

        Dim j As Integer
        j = -1
        ReDim aSort順(UBound(m計算用_請求JOB_利用者List))
        For Each myD請求JOB_利用者 In m計算用_請求JOB_利用者List
            j = j + 1
            aSort順(j) = myD請求JOB_利用者.氏名_フリガナ
        Next
        '氏名順に並び替え
        Array.Sort(aSort順, m計算用_請求JOB_利用者List)

        m印刷_請求計算 = New c印刷_利用者請求書

        ' Set after the list was built each month, so type 99 is always passed as an own type.
        m自社サービス種類リスト(99) = True  '訪問看護暫定
        '使用するデータクラスを変更 2017-03-23
        Call m印刷_請求計算.Exec利用者請求書印刷_請求計算(請求対象年月YYYYMM_開始, m計算用_請求JOB_利用者List, m自社サービス種類リスト, True, False)

    End Sub

    ''' <summary>
    ''' Per-user flags gathered in one month, plus the matched calculation result and invoice for
    ''' the report.
    ''' </summary>
    Public Class c医療費控除額_計算結果

        Public Is無効 As Boolean
        Public Is負担額減額_対象サービス種類_福祉用具 As Boolean
        Public Is負担額減額_対象サービス種類_訪問介護 As Boolean
        Public Is公費_本人負担額あり As Boolean
        Public 公費_本人負担額 As Integer
        Public Is支給限度額超過あり As Boolean
        Public Is訪問介護_支給限度超過あり As Boolean
        Public Isスケジュール_訪問介護_生活援助のみ As Boolean
        Public Isスケジュール_福祉用具 As Boolean
        Public Isスケジュール_福祉用具以外 As Boolean
        Public メッセージ_リスト As New List(Of String)

        Public 利用者計算結果_データ As c請求_利用者情報
        Public 請求書_データ As cデータ_請求_利用者請求書

    End Class


    Private Enum 対象_要因
        なし = 0
        無効の利用者 = 1
        福祉用具の負担額減額あり = 2
        訪問介護の負担額減額あり = 3
        公費本人負担額あり = 4
        生活援助スケジュール含まれて自費分あり = 5
    End Enum


End Class
