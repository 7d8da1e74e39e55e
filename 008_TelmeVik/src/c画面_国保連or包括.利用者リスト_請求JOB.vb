' Builds and maintains the per-user billing-job list for the 国保連/包括 billing screen. make初期_利用者リスト
' reads every cached user, checks the insurance card against the target month, and stores one
' cデータ_請求手順_利用者別 per user in m全体_利用者リスト, with an error cause or the initial form selections.
' make利用者リスト filters that master list by reading index into m利用者リスト and fills the list control.
' The selection and value event handlers write the user's edits back into the master list entries.
' The month and the form checkboxes are read from shared screen state on each call.
Option Explicit On

Imports FcMov
Imports fc.clsRefreshDs
Imports FcQueryString.clsQuery

Partial Public Class c画面_国保連or包括
    Inherits c画面_基本

#Region "プロパティ"

#End Region

#Region "請求 - 選択利用者 一覧 リスト"

    ''' <summary>
    ''' 選択利用者一覧リストの初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub make初期_利用者リスト(Optional ByVal i請求JOB登録済みリスト() As cデータ_請求手順_利用者別 = Nothing)

        ' Both lists are replaced, so any earlier entries and selections held in them are dropped
        ' on each call.
        Me.m全体_利用者リスト = New List(Of cデータ_請求手順_利用者別)
        Me.m利用者リスト = New List(Of cデータ_請求手順_利用者別)


        ' The target month comes from mData.対象年月. When that is 0, the combo box's internal key is
        ' used instead. If neither is set, the converted 0 is kept.
        Dim s対象年月 As DateTime = fc.d日付関係.西暦YM_Int2Date月初(Me.mData.対象年月)

        If Me.mData.対象年月 = 0 Then
            If Me.クライアントForm.cmb請求対象年月.SelectedItem IsNot Nothing Then
                s対象年月 = fc.d日付関係.西暦YM_Int2Date月初(fc.ToInt(CType(Me.クライアントForm.cmb請求対象年月.SelectedItem, cComboData).内部キー, False))
            End If
        End If


        Dim jD As cデータ_登録_自社情報

        jD = mCashManager.Get自社情報
        Dim isSougouJigyosyo43 As Boolean = False '総合
        Dim isKaigoJigyosyo13 As Boolean = False '介護

        ' Scans the company's own office-number slots 11 to 98. Slots 43 and 46 mark the 総合 side,
        ' and any other non-empty slot marks the 介護 side. For example, filled slots 13 and 46 set
        ' both flags, while only 43 sets just isSougouJigyosyo43.
        For i As Integer = 11 To 98
            If jD.自己_事業所番号リスト(i) = "" Then Continue For

            If i = 43 OrElse i = 46 Then
                isSougouJigyosyo43 = True
            Else
                isKaigoJigyosyo13 = True
            End If
        Next

        Dim r利用者 As cCashRiyosya
        Dim r被保険者情報 As cCashHokensyo
        Dim tgtRiyosya As cデータ_請求手順_利用者別
        Dim j_地域包括 As cCashJigyosyo
        Dim Jno43 As String
        Dim Name43 As String
        Dim Jno13 As String
        Dim Name13 As String
        Dim j43 As cCashJigyosyo
        ' Users that are Nothing or not valid are skipped here, so they never appear in the master
        ' list.
        For Each r利用者 In mCashManager.mRiyosya

            If r利用者 Is Nothing Then Continue For
            If r利用者.IsYuko = False Then Continue For

            Jno43 = ""
            Name43 = ""

            r被保険者情報 = r利用者.GetHokensyoInf(s対象年月, False, "")

            ' The 小規模多機能 edition skips both filters. 包括 output keeps only 予防 users not handled by
            ' another office. Otherwise, 予防 users are dropped when the company has no 介護-side
            ' number.
            If fc.Is小規模多機能版_認証済み Then

            Else

                If Me.mIs包括支援_データ出力 Then
                    '包括支援 > 予防支援指定
                    If r被保険者情報.IsYobo = False OrElse r被保険者情報.IsTajigyosyo Then
                        Continue For
                    End If
                Else
                    If isKaigoJigyosyo13 = False Then
                        If r被保険者情報.IsYobo = True Then Continue For
                    End If
                End If

            End If


            ' 予防 users resolve their designated office through service 46, and others through
            ' service 43. A blank Jno43 or Jno13 afterwards drives the error branches below.
            If r被保険者情報.IsYobo = True Then
                If r被保険者情報.SiteiJigyosyoNo43_Jno <> "" Then
                    mCashManager.Get_サービス事業所情報_JigyosyoNo(46, r被保険者情報.SiteiJigyosyoNo43_Jno, Jno43, Name43, False, "", "")
                End If
            End If

            Jno13 = ""
            Name13 = ""
            j43 = Nothing

            If r被保険者情報.IsYobo = False Then
                If r被保険者情報.SiteiJigyosyoNo43_Jno <> "" Then
                    mCashManager.Get_サービス事業所情報_JigyosyoNo(43, r被保険者情報.SiteiJigyosyoNo43_Jno, Jno13, Name13, False, "", "")
                    ' The fallback looks up the designated number in mJigyosyoJoho_V2 by 事業所番号,
                    ' not by name. A match is only used to word the error message; it does not
                    ' make the user billable.
                    If Jno13 = "" Then '名前で検索して再度検索。
                        For Each j_地域包括 In mCashManager.mJigyosyoJoho_V2
                            If j_地域包括 Is Nothing Then Continue For

                            If j_地域包括.事業所番号 = r被保険者情報.SiteiJigyosyoNo43_Jno Then
                                j43 = j_地域包括
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If


            tgtRiyosya = New cデータ_請求手順_利用者別
            With tgtRiyosya
                .FK_利用者 = r利用者.PK_Key


                .氏名 = r利用者.simei
                .氏名_フリガナ = r利用者.KanaSei & " " & r利用者.KanaMei

                ' The defaults leave the insurance fields blank. Only the final no-error branch
                ' fills them from the card, so rows with errors show no insurance numbers.
                .エラー要因 = en.請求_利用者JOB_定義.エラー_なし
                .ErrMsg = ""
                .Is予防 = False
                .Is他事業所 = False
                .保険者番号 = ""
                .被保険者番号 = ""
                .要介護度 = ""

                ' The checks run in this order and stop at the first match, so each user carries
                ' exactly one cause from this chain.
                If r利用者.PK_Key = "" Then
                    .エラー要因 = en.請求_利用者JOB_定義.エラー_削除された利用者
                    .ErrMsg = "削除された利用者です"

                ElseIf r利用者.IsYuko = False Then
                    .エラー要因 = en.請求_利用者JOB_定義.エラー_無効
                    .ErrMsg = "無効な利用者です"

                ElseIf r被保険者情報.HihoNo = "" Then

                    ' When no card covers the month, a card valid up to a far-future date is read.
                    ' If one exists, its period is appended to the message to show why it misses
                    ' the month.
                    r被保険者情報 = r利用者.GetHokensyoInf(#12/31/2099#, False, "")

                    .エラー要因 = en.請求_利用者JOB_定義.エラー_被保_なし
                    .ErrMsg = "被保険者証が存在しません"

                    If r被保険者情報.HihoNo = "" Then
                        '無い
                    Else
                        .ErrMsg &= "(" & fc.d日付関係.和暦簡略Dot表示YMD(r被保険者情報.Start_Date(False)) & " ～ " & fc.d日付関係.和暦簡略Dot表示YMD(r被保険者情報.syuryoBi(False)) & ")"
                    End If

                ElseIf r被保険者情報.SiteiJigyosyoNo43_Jno = "" Then
                    .エラー要因 = en.請求_利用者JOB_定義.エラー_被保険者証_支援事業所が存在しない

                    Dim シリアル終了日 As DateTime
                    Dim 対象年月末日 As DateTime = fc.d日付関係.月末(s対象年月)

                    シリアル終了日 = r被保険者情報.JigyosyoNo43_KaisiBi_1
                    If シリアル終了日 <= 対象年月末日 Then
                        シリアル終了日 = r被保険者情報.JigyosyoNo43_KaisiBi_2
                        If シリアル終了日 <= 対象年月末日 Then
                            シリアル終了日 = r被保険者情報.JigyosyoNo43_KaisiBi_3
                        End If
                    End If
                    .ErrMsg = "居宅支援事業所が未定義です。(届出年月日が" & fc.d日付関係.和暦YM(s対象年月, False) & "よりも未来です - " & fc.d日付関係.和暦YMD(シリアル終了日, False) & ")"

                ElseIf r被保険者情報.IsYobo = True AndAlso Jno43 = "" Then
                    .エラー要因 = en.請求_利用者JOB_定義.エラー_被保険者証_支援事業所が存在しない
                    .ErrMsg = "居宅支援事業所(" & r被保険者情報.SiteiJigyosyoNo43_Jno & ")の「46.予防支援」のサービスが指定されていません"

                ElseIf r被保険者情報.IsYobo = False AndAlso Jno13 = "" Then
                    .エラー要因 = en.請求_利用者JOB_定義.エラー_被保険者証_支援事業所が存在しない
                    If j43 Is Nothing Then
                        .ErrMsg = "居宅支援事業所(" & r被保険者情報.SiteiJigyosyoNo43_Jno & ")が存在しません"
                    Else
                        ' An office with this number exists but was not found as a service-43
                        ' provider, so the message says it is not a 居宅支援 office.
                        .ErrMsg = "(" & j43.事業所番号 & " " & j43.名称 & ")は居宅支援事業所ではありません"
                    End If

                Else
                    '生保単独は、生保公費が必要
                    If "H" = Mid(r被保険者情報.HihoNo, 1, 1) Then
                        ' The check period runs from the first of the month to the month end. If
                        ' the user's SisetuTaisyoBi falls in the same month, that day ends the
                        ' period instead.
                        Dim to_date As DateTime = fc.d日付関係.月末(s対象年月)
                        If fc.d日付関係.西暦YM_Int(to_date) = fc.d日付関係.西暦YM_Int(r利用者.SisetuTaisyoBi) Then
                            to_date = r利用者.SisetuTaisyoBi
                        End If

                        Dim is_ok As Boolean = False
                        ' Looks for any 公費 record of the user whose 制度 starts with "12" and whose
                        ' validity overlaps the period. The SQL covers three overlap cases: the
                        ' record starts inside the period, or either period end lies inside the
                        ' record. One row is enough to pass.
                        For Each r利用者_公費 As cAdo In New SelectAll("M_利用者情報_公費", String.Format("[FK_利用者] = '{0}' And ([有効期間_開始] Between '{1}' And '{2}' Or '{1}' Between [有効期間_開始] And [有効期間_終了] Or '{2}' Between [有効期間_開始] And [有効期間_終了]) And SubString([制度], 1, 2) = '12'", r利用者.PK_Key.Replace("'", "''"), fc.d日付関係.西暦YMD(fc.d日付関係.月初(s対象年月)), fc.d日付関係.西暦YMD(to_date)), "", fc.AdoObj_Seq)
                            is_ok = True
                        Next
                        If is_ok = False Then
                            .エラー要因 = en.請求_利用者JOB_定義.エラー_生保単独利用者で公費が未設定
                            .ErrMsg = "生保単独2号保険者で、生保の公費が存在しません"
                        End If

                    End If


                    ' These two checks run after the 生保 check, so an 申請区分 or 償還払い cause replaces a
                    ' 生保 cause set just above.
                    If InStr(r被保険者情報.SinseiKubun, "認定") = 0 Then
                        .エラー要因 = en.請求_利用者JOB_定義.エラー_被保険者証_申請区分

                    ElseIf InStr(r被保険者情報.SiteiKyufuSeigen_Kubun, "償還") > 0 Then
                        .エラー要因 = en.請求_利用者JOB_定義.エラー_被保険者証_償還払い
                    End If

                    .Is予防 = r被保険者情報.IsYobo
                    .Is他事業所 = r被保険者情報.IsTajigyosyo
                    .保険者番号 = r被保険者情報.HokensyaNo
                    .被保険者番号 = r被保険者情報.HihoNo
                    .要介護度 = r被保険者情報.Yokaigodo
                End If

                'リストアップのみなら
                If tgtRiyosya.エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then


                    'データを完全作成するなら
                    If i請求JOB登録済みリスト IsNot Nothing Then
                        Dim isFind As Boolean = False

                        For Each s請求JOB As cデータ_請求手順_利用者別 In i請求JOB登録済みリスト
                            With s請求JOB
                                If .FK_利用者 = tgtRiyosya.FK_利用者 Then
                                    isFind = True

                                    tgtRiyosya.Is選択済み = True

                                    tgtRiyosya.更新キー = .更新キー
                                    tgtRiyosya.様式11_タイプ = .様式11_タイプ
                                    tgtRiyosya.請求区分_様式７_区分 = .請求区分_様式７_区分
                                    tgtRiyosya.請求区分_様式２_区分 = .請求区分_様式２_区分

                                    Exit For

                                End If

                            End With
                        Next

                        ' A user missing from the registered list gets a new key and defaults from
                        ' the checkboxes. Is選択済み is left unset.
                        If isFind = False Then
                            '見つからないのは、後から保険者を変更したもの

                            tgtRiyosya.更新キー = Guid.NewGuid.ToString
                            tgtRiyosya.様式11_タイプ = en.請求_利用者JOB_様式11.なし
                            If Me.クライアントForm.chk様式11.Checked Then
                                tgtRiyosya.様式11_タイプ = en.請求_利用者JOB_様式11.新規
                            End If

                            tgtRiyosya.請求区分_様式７_区分 = Me.クライアントForm.chk様式7.Checked
                            tgtRiyosya.請求区分_様式２_区分 = Me.クライアントForm.chk様式2_3_6_8.Checked

                        End If

                    Else
                        ' Without a registered list, users are preselected only in bulk mode.
                        ' Users handled by another office get only the 様式2 choice. In the other
                        ' case nothing is preselected.
                        If Me.クライアントForm.radio一括.Checked Then
                            tgtRiyosya.Is選択済み = True

                            tgtRiyosya.更新キー = Guid.NewGuid.ToString

                            tgtRiyosya.様式11_タイプ = en.請求_利用者JOB_様式11.なし
                            tgtRiyosya.請求区分_様式７_区分 = False
                            tgtRiyosya.請求区分_様式２_区分 = False
                            If tgtRiyosya.Is他事業所 Then
                                tgtRiyosya.請求区分_様式２_区分 = Me.クライアントForm.chk様式2_3_6_8.Checked
                            Else
                                If Me.クライアントForm.chk様式11.Checked Then
                                    tgtRiyosya.様式11_タイプ = en.請求_利用者JOB_様式11.新規
                                End If

                                tgtRiyosya.請求区分_様式７_区分 = Me.クライアントForm.chk様式7.Checked
                                tgtRiyosya.請求区分_様式２_区分 = Me.クライアントForm.chk様式2_3_6_8.Checked
                            End If

                        End If
                    End If

                    If Me.mIs包括支援_データ出力 Then
                        '包括支援は 計画・給付 いらない
                        '計画は予防支援にしか必要ない

                    Else

                        ' Permissions are applied last. Whatever was chosen above, a missing right
                        ' clears 様式11, 様式7 or 様式2.
                        If Me.mIs請求_給付管理権限あり = False Then
                            tgtRiyosya.様式11_タイプ = en.請求_利用者JOB_様式11.なし
                        End If

                        '小規模多機能の場合、月の１日が、他事業所じゃない と みなす仕様のため、別途対応。

                        If fc.Is小規模多機能版_認証済み Then
                            ' Reads the card for each day of the month, from day 1 to the last
                            ' day. The flag is set as soon as any day shows another office, for
                            ' example day 15 in a 30-day month.
                            For i As Integer = 1 To fc.d日付関係.日付D_Int(fc.d日付関係.月末(s対象年月))

                                r被保険者情報 = r利用者.GetHokensyoInf(fc.d日付関係.西暦YMD_Date日指定(s対象年月, i), True, "")
                                If r被保険者情報.IsTajigyosyo Then
                                    tgtRiyosya.Is少規模多機能で月途中で居宅支援事業者 = True
                                    Exit For
                                End If
                            Next
                        End If

                        If Me.mIs請求_計画費権限あり = False Then
                            tgtRiyosya.請求区分_様式７_区分 = False
                        End If
                        If Me.mIs請求_提供費権限あり = False Then
                            tgtRiyosya.請求区分_様式２_区分 = False
                        End If

                    End If

                End If
            End With

            Me.m全体_利用者リスト.Add(tgtRiyosya)
        Next

        With Me.m全体_利用者リスト
            ' Sorts the master list in ascending order using cCashComparer.
            .Sort(New cCashComparer(Of cデータ_請求手順_利用者別)(en.ソート順.昇順))
        End With
    End Sub

    ''' <summary>
    ''' iYomiIndex -1 keeps the stored reading index, so callers can rebuild with the last filter.
    ''' Any other value replaces it.
    ''' </summary>
    Private Sub make利用者リスト(Optional ByVal iYomiIndex As Integer = -1)
        Me.m利用者リスト = New List(Of cデータ_請求手順_利用者別)

        If iYomiIndex <> -1 Then Me.mOldYomiIndex = iYomiIndex

        For Each s利用者 As cデータ_請求手順_利用者別 In Me.m全体_利用者リスト
            If s利用者 Is Nothing Then Continue For

            ' Stored index values of 0 or 1 show all users. A larger value keeps users whose
            ' _よみインデックス of the kana name plus one equals it. For example, index 3 keeps users
            ' whose name index is 2.
            If Me.mOldYomiIndex > 1 Then
                If Me.mOldYomiIndex <> (fc._よみインデックス(s利用者.氏名_フリガナ) + 1) Then
                    Continue For
                End If
            End If

            Me.m利用者リスト.Add(s利用者)
        Next


        '生成時は、その年月で再読込するべき。画面上は請求年月は固定などしているため。
        Dim s対象年月 As DateTime = fc.d日付関係.西暦YM_Int2Date月初(Me.mData.対象年月)

        If Me.mData.対象年月 = 0 Then
            If Me.クライアントForm.cmb請求対象年月.SelectedItem IsNot Nothing Then
                s対象年月 = fc.d日付関係.西暦YM_Int2Date月初(fc.ToInt(CType(Me.クライアントForm.cmb請求対象年月.SelectedItem, cComboData).内部キー, False))
            End If
        End If

        Dim jD As cデータ_登録_自社情報

        jD = mCashManager.Get自社情報
        Dim isSougouJigyosyo43 As Boolean = False '総合
        Dim isKaigoJigyosyo13 As Boolean = False '介護

        For i As Integer = 11 To 98
            If jD.自己_事業所番号リスト(i) = "" Then Continue For

            If i = 43 OrElse i = 46 Then
                isSougouJigyosyo43 = True
            Else
                isKaigoJigyosyo13 = True
            End If
        Next

        With Me.mコントロール_利用者一覧リスト

            If Me.mIs包括支援_データ出力 Then
                '予防支援なので、すべて不要
                .Is予防の給付管理と計画費なし = False
                .Is給付管理なし = False
                .Is計画費なし = False
                .Is提供費なし = True

            Else
                ' Column visibility is first derived from the edition and the company's office
                ' slots. The next three lines then set 給付, 計画 and 提供 again from the user's rights
                ' alone, replacing the slot-based values.
                .Is予防の給付管理と計画費なし = fc.Is小規模多機能版_認証済み = False     '総合、介護支援ともにしえない
                .Is給付管理なし = isSougouJigyosyo43 = False                            '自社が総合、介護支援ともにしえない
                .Is計画費なし = isSougouJigyosyo43 = False                              '自社が総合、介護支援ともにしえない
                .Is提供費なし = isKaigoJigyosyo13 = False                               '自社が、総合の場合、提供費なし

                .Is給付管理なし = Me.mIs請求_給付管理権限あり = False          'is非表示にしていないので上書き
                .Is計画費なし = Me.mIs請求_計画費権限あり = False              'is非表示にしていないので上書き
                .Is提供費なし = Me.mIs請求_提供費権限あり = False              'is非表示にしていないので上書き
            End If

            .BeginUpdate()

            '２回目移行は注意
            cデータ_請求手順_利用者別.Set請求エラー情報(s対象年月, Me.m全体_利用者リスト)

            Dim tgtObj As cObj国保連請求_利用者一覧.ObjListData
            Dim S As cデータ_請求手順_利用者別
            For Each S In Me.m利用者リスト
                tgtObj = New cObj国保連請求_利用者一覧.ObjListData

                With tgtObj
                    .Is他事業所 = S.Is他事業所
                    .Is少規模多機能で月途中で居宅支援事業者 = S.Is少規模多機能で月途中で居宅支援事業者
                    .Is予防 = S.Is予防
                    .FK_利用者 = S.FK_利用者

                    .列1氏名 = S.氏名
                    .列2被保番号 = S.被保険者番号
                    .非表示_保険者番号 = S.保険者番号

                    ' Column values start from the defaults in mData. They are overwritten below
                    ' with the user's own choices only when the row has no error.
                    If Me.mIs請求_給付管理権限あり Then
                        If Me.mData.請求区分_様式１１ Then
                            .列3様式11_区分 = en.請求_利用者JOB_様式11.新規
                        Else
                            .列3様式11_区分 = en.請求_利用者JOB_様式11.なし
                        End If
                    Else
                        .Is非表示_給付 = True
                    End If

                    If Me.mIs請求_計画費権限あり Then
                        .列7様式7 = Me.mData.請求区分_様式７
                    Else
                        .Is非表示_計画 = True
                    End If

                    If Me.mIs請求_提供費権限あり Then
                        .列8様式2_3 = Me.mData.請求区分_様式２_３
                    Else
                        .Is非表示_提供 = True
                    End If

                    ' Terminal-care-only users and users scheduled only at other offices get the
                    ' affected columns hidden. They also get flags the control can show as the
                    ' reason.
                    If S._ターミナルケアのみ算定 Then
                        '請求では、表示しないようにした
                        .Is非表示_給付 = True
                        .Is非表示_計画 = True
                        ._ターミナルケアのみのため給付管理なし = True
                    End If

                    If S._他事業所のみのスケジュールのため提供費なし Then
                        '請求では、表示しないようにした
                        .Is非表示_提供 = True
                        ._他事業所スケジュールのみのため提供費なし = True
                    End If

                    .エラー要因 = S.エラー要因
                    .ErrMsg = S.ErrMsg

                    If tgtObj.エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                        .Is選択行 = S.Is選択済み
                        .列3様式11_区分 = S.様式11_タイプ
                        .列7様式7 = S.請求区分_様式７_区分
                        .列8様式2_3 = S.請求区分_様式２_区分
                    End If

                End With

                .Items.Add(tgtObj)
            Next

            .EndUpdate()

        End With

    End Sub

    Private Sub mコントロール_利用者一覧リスト_MySelectedChanged(ByVal sender As cObj国保連請求_利用者一覧, ByVal changedData As cObj国保連請求_利用者一覧.ObjListData) Handles mコントロール_利用者一覧リスト._MySelectedChanged

        Dim s選択中_利用者一覧 As cデータ_請求手順_利用者別

        With changedData
            ' If every column is hidden or switched off, the row is forced to unselected, so a row
            ' cannot stay selected with nothing to bill.
            If (.Is非表示_給付 OrElse .列3様式11_区分 = en.請求_利用者JOB_様式11.なし) AndAlso (.Is非表示_計画 OrElse .列7様式7 = False) AndAlso (.Is非表示_提供 OrElse .列8様式2_3 = False) Then
                changedData.Is選択行 = False
            ElseIf .Is非表示_給付 AndAlso .Is非表示_計画 AndAlso .Is非表示_提供 Then
                Exit Sub
            End If


            ' The selection state is written to the matching entry in m全体_利用者リスト, not the filtered
            ' list, so the change survives a later reading-index filter.
            s選択中_利用者一覧 = cデータ_請求手順_利用者別.Select利用者(Me.m全体_利用者リスト, .FK_利用者, .Is選択行)

            Me.IsUpdate = True

            With s選択中_利用者一覧
                .作成番号 = Me.mData.作成番号
                ' A key is created only when missing, so an entry restored from a registered job
                ' keeps its existing update key.
                If .更新キー = "" Then
                    .更新キー = Guid.NewGuid.ToString
                End If

                ' 様式11 is cleared first. The row's value is kept only when the column is visible
                ' and the 様式11 checkbox is on.
                .様式11_タイプ = en.請求_利用者JOB_様式11.なし
                If changedData.Is非表示_給付 Then
                Else
                    If Me.クライアントForm.chk様式11.Checked Then
                        .様式11_タイプ = changedData.列3様式11_区分
                    End If
                End If

                If changedData.Is非表示_計画 Then
                    .請求区分_様式７_区分 = False
                Else
                    .請求区分_様式７_区分 = changedData.列7様式7
                End If

                If changedData.Is非表示_提供 Then
                    .請求区分_様式２_区分 = False
                Else
                    .請求区分_様式２_区分 = changedData.列8様式2_3
                End If

            End With

            ' The totals shown on screen are recomputed after every change.
            Me.disp給付_計画_提供_件数()

        End With

    End Sub

#End Region


    ''' <summary>
    ''' Builds one combo row from the month text, the category and the three counts. Each count is
    ''' formatted with "##0" and fixed to three half-width characters, so a count of 5 and a count
    ''' of 120 line up. The values 82 and 110 are passed along with the first and third columns.
    ''' </summary>
    Private Function make請求JOB_行データ(ByVal col1NenStr As String, ByVal col2Kubun As String, ByVal col3KyufuKensu As Integer, ByVal col3KeikakuKensu As Integer, ByVal col3TeikyoKensu As Integer, ByVal key As String) As cComboData
        Dim w1 As Integer = 82
        Dim w3 As Integer = 110

        Dim col3 As String = ""
        col3 &= " 給付(" & fc.s文字関係.To文字列_半角文字数桁固定(Format(col3KyufuKensu, "##0"), 3, False) & "件)"
        col3 &= " 計画(" & fc.s文字関係.To文字列_半角文字数桁固定(Format(col3KeikakuKensu, "##0"), 3, False) & "件)"
        col3 &= " 提供(" & fc.s文字関係.To文字列_半角文字数桁固定(Format(col3TeikyoKensu, "##0"), 3, False) & "件)"

        Return New cComboData(col1NenStr, col2Kubun, w1, col3, w3, key)
    End Function

    ''' <summary>
    ''' In bulk mode every user is preselected, so a manual selection change is cancelled here.
    ''' </summary>
    Private Sub mコントロール_利用者一覧リスト_MySelectedChanging(ByVal sender As cObj国保連請求_利用者一覧, ByVal changedData As cObj国保連請求_利用者一覧.ObjListData, ByRef isCancel As Boolean) Handles mコントロール_利用者一覧リスト._MySelectedChanging
        If Me.クライアントForm.radio一括.Checked Then
            'キャンセル
            isCancel = True
        End If
    End Sub

    ''' <summary>
    ''' Editing a value on an unselected row selects that row first. It then runs the same handler
    ''' as a selection change, so the master list is updated.
    ''' </summary>
    Private Sub mコントロール_利用者一覧リスト_MyValueChanged(ByVal sender As cObj国保連請求_利用者一覧, ByVal changedData As cObj国保連請求_利用者一覧.ObjListData) Handles mコントロール_利用者一覧リスト._MyValueChanged

        If changedData.Is選択行 = False Then
            sender.SelectData(changedData)
        End If

        Me.mコントロール_利用者一覧リスト_MySelectedChanged(sender, changedData)
    End Sub

    ''' <summary>
    ''' この手順内で、同じ年月の手順が選択されていないことを確認する。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function is請求JOBチェックOK() As Boolean
        ' Compares every pair of jobs by reference via Equals. Two different jobs with the same
        ' 対象年月 show a warning naming that month and return False. An empty list, or a list of one,
        ' returns True.
        Dim csTgt As cデータ_請求手順定義
        For Each csTgt In Me.m請求JOBリスト

            Dim csTgt_r As cデータ_請求手順定義
            For Each csTgt_r In Me.m請求JOBリスト
                If csTgt_r.Equals(csTgt) = False Then
                    If csTgt_r.対象年月 = csTgt.対象年月 Then
                        MsgBox("請求計算の対象年月が重複しています。 - " & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(csTgt.対象年月), False) & "分" & ControlChars.Cr & ControlChars.Cr & _
                               "対象年月が1件のみとなるようにしてください。", MsgBoxStyle.Exclamation)
                        Return False

                    End If
                End If
            Next
        Next

        Return True
    End Function

End Class
