' Handles clicks on the date buttons of the provision-sheet view: it deletes a monthly schedule
' record, clones one onto a new date, or opens a balloon editor for a temporary copy. The click
' handler first gathers candidate records from the plan and actual lists into one work list, then
' walks that list once to apply the action. When a linked medical record exists, it is added to or
' removed from the medical lists alongside. If anything changed, the handler then recomputes the
' month-unit data, reruns the billing calculation and redraws the view. Smaller handlers track the
' focused day, forward mouse-wheel scrolling to list controls and open the balloon on
' double-click.
Option Strict Off
Option Explicit On

Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本

#Region "プロパティ"

#Region "プロパティ"



#End Region

#End Region


#Region "フォームイベント"

    ''' <summary>
    ''' The action decides the path: 削除 removes one record, 新規 clones a matching record to the
    ''' clicked date, and the two 吹き出し表示 actions add a temporary clone and open the balloon editor.
    ''' Isプラン and Is実績 choose whether the plan lists or the actual lists are read and changed.
    ''' </summary>
    Private Sub クライアントForm_Click提供票_日付ボタン(ByVal sender As Object, ByVal clickObj As c請求_基本, ByVal action As en.提供票_日付ボタン)

        ' Starts as the clicked item's key and may be replaced by the key of a matched database
        ' record; the main loop later acts only on the record carrying this key.
        Dim c更新キー As String = clickObj.更新キー
        Dim c提供票ビュー形式特有のスケジュール更新キー As String = ""
        Dim cDB月間スケジュール_提供票ビュー形式特有 As c月間DB_データ = Nothing
        Dim cOld As c月間DB_データ = Nothing
        Dim cNew As c月間DB_データ = Nothing
        Dim is更新あり As Boolean = False

        ' Work list of candidate records for the main loop; for deletion it is every record of the
        ' current mode, for the other actions only the records matched below.
        Dim listDBプラン全部 As New List(Of c月間DB_データ)
        ' Deletion copies the whole plan list or actual list, so the main loop can compare every
        ' record in that mode against the clicked item.
        If action = en.提供票_日付ボタン.削除 Then

            If Isプラン = True Then

                For Each mfc月間データ_i As c月間DB_データ In m請求計算情報.DB月間プラン_リスト
                    listDBプラン全部.Add(mfc月間データ_i)
                Next

            Else

                For Each mfc月間データ_i As c月間DB_データ In m請求計算情報.DB月間実績_リスト
                    listDBプラン全部.Add(mfc月間データ_i)
                Next

            End If

            ' Same records minus the one whose key equals the clicked key, in other words the
            ' month as it will look once the deletion is done.
            Dim listDBプランから追加 As New List(Of c月間DB_データ)

            For Each c月間DB_i As c月間DB_データ In listDBプラン全部

                If c月間DB_i.更新キー = clickObj.更新キー Then
                    Continue For
                End If

                listDBプランから追加.Add(c月間DB_i)
            Next

            'プラン
            Dim mfc月単位情報_i As c請求_月単位情報 = m請求計算情報.DB月単位情報_プラン
            ' The plan month-unit data is the default; in actual mode it is swapped for the actual
            ' one, so the pro-rata recalculation runs on the mode being edited.
            If Is実績 Then mfc月単位情報_i = m請求計算情報.DB月単位情報_実績

            ' Runs before anything is removed, and is given the post-deletion list together with
            ' the clicked item.
            mfc月単位情報_i.s_Setスケジュール削除による_77複合型サービス_医療訪問看護減算日割り情報(listDBプランから追加, clickObj)

        Else

            '小規模多機能特有
            Dim mIs既存スケジュールとは異なる新規扱い As Boolean = False

            ' Searches the plan list for records that match the clicked item on type, office,
            ' start, end, out-of-insurance price and service code. Matches are added to the work
            ' list until the loop has also seen the record whose key equals the clicked key.
            For Each c月間DB_i As c月間DB_データ In m請求計算情報.DB月間プラン_リスト

                If Is実績 Then
                    ' In actual mode a 吹き出し表示_既存 click leaves this loop on its first pass and
                    ' collects nothing, so the flag stays False and the search moves on to the
                    ' actual list below.
                    If action = en.提供票_日付ボタン.吹き出し表示_既存 Then

                        mIs既存スケジュールとは異なる新規扱い = False
                        Exit For
                    End If
                End If

                ' Out-of-insurance items are compared by office name plus unit price, joined as
                ' "name_price". For insured items both sides stay "", so this test matches every
                ' time.
                Dim str単価_i As String = ""
                If clickObj.Is保険外サービス Then
                    str単価_i = clickObj.保険外事業所名 & "_" & clickObj.保険外_単価
                End If

                Dim str単価_DB As String = ""
                If c月間DB_i.Is保険外_スケジュール = True Then
                    str単価_DB = c月間DB_i.対象_99_保険外事業所名 & "_" & c月間DB_i.対象_99_単価

                End If


                If Isプラン Then

                    ' Service types are compared as integers through ToInt, so text forms that
                    ' convert to the same number are treated as equal.
                    If ToInt(clickObj.サービス種類, False) = ToInt(c月間DB_i.対象_サービス種類, False) _
                        AndAlso clickObj.FK_事業所 = c月間DB_i.FK_サービス事業所 _
                        AndAlso clickObj.サービス開始_日時 = c月間DB_i.サービス開始日時 _
                         AndAlso clickObj.サービス終了_日時 = c月間DB_i.サービス終了日時 _
                         AndAlso str単価_i = str単価_DB _
                         AndAlso clickObj.サービスコード = c月間DB_i.対象_サービスコード Then

                        Dim isこの種類の子はいいよ As Boolean = False

                        ' In the authenticated small-scale multifunction edition, a record also
                        ' has to belong to the category the clicked cell stands for (通い, 訪問介護,
                        ' 訪問看護 or 宿泊). Without that edition any record that passes the field match
                        ' is accepted.
                        If Is小規模多機能版_認証済み Then

                            If clickObj.Is小規模多機能_提供票ビュー用_サービス種別_通い AndAlso ToInt(c月間DB_i.対象_7X_小規模多機能_サービス種別, False) = en.小規模多機能サービス種別.通所 Then
                                isこの種類の子はいいよ = True
                            ElseIf clickObj.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 _
                                 AndAlso ToInt(c月間DB_i.対象_7X_小規模多機能_サービス種別, False) = en.小規模多機能サービス種別.訪問 Then
                                isこの種類の子はいいよ = True
                            ElseIf clickObj.Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 _
                                 AndAlso ToInt(c月間DB_i.対象_7X_小規模多機能_サービス種別, False) = en.小規模多機能サービス種別.複合型サービス_訪問看護 Then
                                isこの種類の子はいいよ = True
                            ElseIf clickObj.Is小規模多機能_提供票ビュー用_サービス種別_宿泊 _
                                  AndAlso ToInt(c月間DB_i.対象_7X_小規模多機能_サービス種別, False) = en.小規模多機能サービス種別.宿泊 Then

                                isこの種類の子はいいよ = True

                            Else
                                '追加しない
                            End If


                        Else

                            isこの種類の子はいいよ = True
                        End If

                        ' Each accepted record is added, and c更新キー follows the most recent one.
                        ' Once the record with the clicked key has already been passed, the first
                        ' match after it ends the search.
                        If isこの種類の子はいいよ Then

                            listDBプラン全部.Add(c月間DB_i)
                            c更新キー = c月間DB_i.更新キー
                            If mIs既存スケジュールとは異なる新規扱い = True Then
                                Exit For
                            End If

                        End If

                    End If
                End If

                ' When this record is the one that was clicked, it is kept as a fallback. Setting
                ' the flag here makes the next accepted match stop the loop, and it also keeps the
                ' actual-list search below from running.
                If c月間DB_i.更新キー = clickObj.更新キー Then

                    c提供票ビュー形式特有のスケジュール更新キー = clickObj.更新キー
                    cDB月間スケジュール_提供票ビュー形式特有 = c月間DB_i
                    mIs既存スケジュールとは異なる新規扱い = True
                    Continue For

                End If

            Next

            ' Reached when no plan record carried the clicked key, which always happens in actual
            ' mode with 吹き出し表示_既存. The actual list is then searched with the same match rules.
            If mIs既存スケジュールとは異なる新規扱い = False Then

                c更新キー = clickObj.更新キー
                '実績の場合、上記のFor文は一瞬で抜けており今表示されているプランに必要なDB月間はPlanListの中にある
                '無ければ次は実績から拾わないとだめ

                For Each c月間DB_i As c月間DB_データ In m請求計算情報.DB月間実績_リスト

                    Dim str単価_i As String = ""
                    If clickObj.Is保険外サービス Then
                        str単価_i = clickObj.保険外事業所名 & "_" & clickObj.保険外_単価
                    End If

                    Dim str単価_DB As String = ""
                    If c月間DB_i.Is保険外_スケジュール = True Then
                        str単価_DB = c月間DB_i.対象_99_保険外事業所名 & "_" & c月間DB_i.対象_99_単価

                    End If

                    ' The field match only applies in actual mode. In plan mode this loop just
                    ' looks for the record whose key equals c更新キー, so it can serve as the
                    ' fallback.
                    If Is実績 Then


                        If ToInt(clickObj.サービス種類, False) = ToInt(c月間DB_i.対象_サービス種類, False) _
                            AndAlso clickObj.FK_事業所 = c月間DB_i.FK_サービス事業所 _
                             AndAlso clickObj.サービス開始_日時 = c月間DB_i.サービス開始日時 _
                             AndAlso clickObj.サービス終了_日時 = c月間DB_i.サービス終了日時 _
                        AndAlso str単価_i = str単価_DB _
                             AndAlso clickObj.サービスコード = c月間DB_i.対象_サービスコード Then

                            Dim isこの種類の子はいいよ As Boolean = False

                            If Is小規模多機能版_認証済み Then

                                If clickObj.Is小規模多機能_提供票ビュー用_サービス種別_通い _
                                AndAlso ToInt(c月間DB_i.対象_7X_小規模多機能_サービス種別, False) = en.小規模多機能サービス種別.通所 Then
                                    isこの種類の子はいいよ = True
                                ElseIf clickObj.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 _
                             AndAlso ToInt(c月間DB_i.対象_7X_小規模多機能_サービス種別, False) = en.小規模多機能サービス種別.訪問 Then
                                    isこの種類の子はいいよ = True

                                ElseIf clickObj.Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 _
                          AndAlso ToInt(c月間DB_i.対象_7X_小規模多機能_サービス種別, False) = en.小規模多機能サービス種別.複合型サービス_訪問看護 Then
                                    isこの種類の子はいいよ = True

                                ElseIf clickObj.Is小規模多機能_提供票ビュー用_サービス種別_宿泊 _
                                    AndAlso ToInt(c月間DB_i.対象_7X_小規模多機能_サービス種別, False) = en.小規模多機能サービス種別.宿泊 Then
                                    isこの種類の子はいいよ = True
                                Else
                                    '追加しない
                                End If

                            Else
                                isこの種類の子はいいよ = True
                            End If


                            If isこの種類の子はいいよ Then

                                ' Unlike the plan search, the first accepted actual record ends
                                ' the search at once.
                                listDBプラン全部.Add(c月間DB_i)
                                c更新キー = c月間DB_i.更新キー
                                mIs既存スケジュールとは異なる新規扱い = True
                                Exit For
                            End If
                        End If

                    Else
                        '続く処理は不要

                    End If

                    ' Here the comparison is against c更新キー, which was reset to the clicked key
                    ' above, so this records the clicked record as the fallback.
                    If c月間DB_i.更新キー = c更新キー Then

                        c提供票ビュー形式特有のスケジュール更新キー = clickObj.更新キー
                        cDB月間スケジュール_提供票ビュー形式特有 = c月間DB_i
                        Continue For

                    End If
                Next

            Else
                '続く処理は不要


            End If

            ' If the field match found nothing, the record that carries the clicked key is used on
            ' its own, provided one was found. If none was found either, the work list stays empty
            ' and the main loop does nothing.
            If listDBプラン全部.Count = 0 Then

                If "" <> c提供票ビュー形式特有のスケジュール更新キー Then

                    If cDB月間スケジュール_提供票ビュー形式特有 IsNot Nothing Then
                        c更新キー = c提供票ビュー形式特有のスケジュール更新キー
                        listDBプラン全部.Add(cDB月間スケジュール_提供票ビュー形式特有)
                    End If

                End If

            End If

        End If

        ' The single pass that applies the action. Every branch that acts leaves the loop (Exit
        ' For or Exit Sub) after its first hit, so at most one record is removed, cloned or opened
        ' per click.
        For Each c月間データ_i As c月間DB_データ In listDBプラン全部

            If action = en.提供票_日付ボタン.削除 Then

                ' The strict deletion equality, which also takes the small-scale edition into
                ' account, plus the same calendar day of the start time, picks the record to
                ' remove. For example, a click on the 12th removes only a matching record that
                ' starts on the 12th.
                If c月間データ_i.Equals_削除専用_完全一致(clickObj, Is小規模多機能版_認証済み) = True Then

                    If fc.d日付関係.西暦YMD(c月間データ_i.サービス開始日時) =
                        fc.d日付関係.西暦YMD(clickObj.サービス開始_日時) _
                        Then

                        cOld = c月間データ_i

                        ' The record is removed from the list of the current mode. Its linked
                        ' medical record, if there is one, is removed from the medical list of the
                        ' same mode, so the two lists stay aligned.
                        If Isプラン = True Then

                            m請求計算情報.DB月間プラン_リスト.Remove(cOld)
                            If cOld._医療_月間DB_データ IsNot Nothing Then

                                m請求計算情報_医療.DB月間予定_リスト.Remove(cOld._医療_月間DB_データ)
                            End If

                        Else

                            m請求計算情報.DB月間実績_リスト.Remove(cOld)
                            If cOld._医療_月間DB_データ IsNot Nothing Then

                                m請求計算情報_医療.DB月間実績_リスト.Remove(cOld._医療_月間DB_データ)
                            End If
                        End If

                        is更新あり = True

                        ' With the medical-insurance home-nursing setting on, the medical
                        ' month-unit data of the current mode is rebuilt right away from the
                        ' sorted medical list.
                        If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then

                            Dim list医療_月間_i As List(Of c医療_月間DB_データ)
                            list医療_月間_i = m請求計算情報_医療.DB月間予定_リスト

                            Dim m医療_月単位情報 As c医療_請求_月単位情報
                            m医療_月単位情報 = m請求計算情報_医療.DB月単位情報_予定

                            If Is実績 Then

                                list医療_月間_i = m請求計算情報_医療.DB月間実績_リスト
                                m医療_月単位情報 = m請求計算情報_医療.DB月単位情報_実績
                            End If

                            ' The medical list is sorted before it is passed to Set月単位情報_再設定.
                            list医療_月間_i.Sort(New cソート_医療_月間_値比較)


                            If Is実績 Then
                                m医療_月単位情報.Set月単位情報_再設定(list医療_月間_i, en.プランまたは実績.実績, Nothing, Nothing, Nothing)
                            Else
                                m医療_月単位情報.Set月単位情報_再設定(list医療_月間_i, en.プランまたは実績.プラン, Nothing, Nothing, Nothing)
                            End If

                        End If

                        ' Only the first qualifying record is deleted, even when other equal
                        ' records exist.
                        Exit For
                    End If
                Else
                    '続く処理は不要
                End If

            Else

                ' New-schedule path: the record whose key equals c更新キー is cloned and moved to the
                ' clicked start and end time. The source record stays in its list.
                If action = en.提供票_日付ボタン.新規 _
                      AndAlso c月間データ_i.更新キー = c更新キー Then

                    ' A fresh object receives the copy, so the matched record in the list is not
                    ' changed.
                    cNew = New c月間DB_データ

                    With cNew
                        .Clone(c月間データ_i)


                        ' ここで更新キー不要
                        .PK_XX居宅月間 = cNew(m請求計算情報.氏名)
                        .サービス開始日時 = clickObj.サービス開始_日時
                        .サービス終了日時 = clickObj.サービス終了_日時

                        Dim int開始日_d As Integer = 0
                        ' Day of the month of the new start, for example 14 for the 14th, used
                        ' below to test pro-rata ranges.
                        int開始日_d = fc.d日付関係.日付D_Int(clickObj.サービス開始_日時)

                        If Is小規模多機能版_認証済み = True Then

                            ' Pro-rata periods are only revisited in the small-scale edition, and
                            ' only when the cloned record has a pro-rata start greater than 0. If
                            ' the new day still falls inside that range, the period is kept.
                            If 0 < .対象_XX_日割開始日 Then

                                If .対象_XX_日割開始日 <= int開始日_d AndAlso int開始日_d <= .対象_XX_日割終了日 Then

                                    '日割り範囲にいる場合、続く処理は不要

                                Else


                                    ' Index 0 holds a dummy 0–0 range so that indexes 1 to 3 line
                                    ' up with the three pro-rata periods. That dummy range never
                                    ' covers any day from 1 upward.
                                    Dim arr日割り開始日_k() As Integer = New Integer() {0, 0, 0, 0}
                                    Dim arr日割り終了日_k() As Integer = New Integer() {0, 0, 0, 0}
                                    arr日割り開始日_k = New Integer() {0, m請求計算情報._p予定または実績_月単位情報DBデータ.対象_73_給付単位_日割1_開始日, m請求計算情報._p予定または実績_月単位情報DBデータ.対象_73_給付単位_日割2_開始日, m請求計算情報._p予定または実績_月単位情報DBデータ.対象_73_給付単位_日割3_開始日}
                                    arr日割り終了日_k = New Integer() {0, m請求計算情報._p予定または実績_月単位情報DBデータ.対象_73_給付単位_日割1_終了日, m請求計算情報._p予定または実績_月単位情報DBデータ.対象_73_給付単位_日割2_終了日, m請求計算情報._p予定または実績_月単位情報DBデータ.対象_73_給付単位_日割3_終了日}

                                    ' Service type 77 takes its periods from the 77 fields of the
                                    ' month-unit data; every other type uses the 73 fields.
                                    If 77 = c月間データ_i.Intサービス種類 Then
                                        arr日割り開始日_k = New Integer() {0, m請求計算情報._p予定または実績_月単位情報DBデータ.対象_77_給付単位_日割1_開始日, m請求計算情報._p予定または実績_月単位情報DBデータ.対象_77_給付単位_日割2_開始日, m請求計算情報._p予定または実績_月単位情報DBデータ.対象_77_給付単位_日割3_開始日}
                                        arr日割り終了日_k = New Integer() {0, m請求計算情報._p予定または実績_月単位情報DBデータ.対象_77_給付単位_日割1_終了日, m請求計算情報._p予定または実績_月単位情報DBデータ.対象_77_給付単位_日割2_終了日, m請求計算情報._p予定または実績_月単位情報DBデータ.対象_77_給付単位_日割3_終了日}
                                    End If

                                    ' If the new start day falls inside one of the three periods,
                                    ' that period is copied to the clone. With periods 1–10 and
                                    ' 20–25, for example, day 22 takes 20–25.
                                    If arr日割り開始日_k(1) <= int開始日_d AndAlso int開始日_d <= arr日割り終了日_k(1) Then
                                        .対象_XX_日割開始日 = arr日割り開始日_k(1)
                                        .対象_XX_日割終了日 = arr日割り終了日_k(1)
                                    ElseIf arr日割り開始日_k(2) <= int開始日_d AndAlso int開始日_d <= arr日割り終了日_k(2) Then
                                        .対象_XX_日割開始日 = arr日割り開始日_k(2)
                                        .対象_XX_日割終了日 = arr日割り終了日_k(2)
                                    ElseIf arr日割り開始日_k(3) <= int開始日_d AndAlso int開始日_d <= arr日割り終了日_k(3) Then
                                        .対象_XX_日割開始日 = arr日割り開始日_k(3)
                                        .対象_XX_日割終了日 = arr日割り終了日_k(3)
                                    Else
                                        ' For type 77 the gap around the start day is derived from
                                        ' a per-day map of the covered days.
                                        If 77 = c月間データ_i.Intサービス種類 Then

                                            Dim int月末_d = fc.d日付関係.日付D_Int(fc.d日付関係.月末(.サービス開始日時))

                                            ' The array has 32 slots (0 to 31), so a day number
                                            ' can be used as the index directly.
                                            Dim arr日付ON_OFF() As Boolean = New Boolean(31) {}

                                            For dd = 1 To int月末_d
                                                For i = 0 To arr日割り開始日_k.Length - 1

                                                    If arr日割り開始日_k(i) <= dd AndAlso dd <= arr日割り終了日_k(i) Then
                                                        arr日付ON_OFF(dd) = True
                                                    End If

                                                Next
                                            Next

                                            ' The start day was outside all three periods, and the
                                            ' dummy range covers no day, so in practice the gap
                                            ' search below runs.
                                            If arr日付ON_OFF(int開始日_d) = True Then

                                            Else

                                                ' Searching backward, the gap starts the day after
                                                ' the last covered day before the start day, or on
                                                ' day 1 if no earlier day is covered. With periods
                                                ' 5–10 and 20–25 and a start on day 14, the gap
                                                ' starts on day 11.
                                                For dd = int開始日_d To 1 Step -1
                                                    If arr日付ON_OFF(dd) = True Then
                                                        .対象_XX_日割開始日 = dd + 1
                                                        Exit For
                                                    End If
                                                    If 1 = dd Then
                                                        .対象_XX_日割開始日 = 1
                                                        Exit For
                                                    End If
                                                Next

                                                ' Searching forward, the gap ends the day before the
                                                ' next covered day, or at month end. In the same
                                                ' example, the first covered day is 20, so the gap
                                                ' is 11–19.
                                                For dd = int開始日_d To int月末_d
                                                    If arr日付ON_OFF(dd) = True Then
                                                        .対象_XX_日割終了日 = dd - 1
                                                        Exit For
                                                    End If

                                                    If int月末_d = dd Then
                                                        .対象_XX_日割終了日 = int月末_d
                                                        Exit For
                                                    End If
                                                Next

                                            End If

                                        Else

                                            ' For other types the gap is set only when
                                            ' mAdo.isNullInt reports the third period's end as
                                            ' empty. If it does not, the cloned period is kept as
                                            ' it is.
                                            If mAdo.isNullInt(arr日割り終了日_k(3)) Then


                                                ' ix points at the last filled period, either 2, or
                                                ' 1 when the second period's start is empty.
                                                Dim ix = 2
                                                If mAdo.isNullInt(arr日割り開始日_k(ix)) Then
                                                    ix = ix - 1
                                                End If

                                                ' A start after the last period gives a gap from the
                                                ' day after that period to month end. For example,
                                                ' with period 1 at 3–10 and no period 2, day 15
                                                ' gives 11 to month end.
                                                If arr日割り終了日_k(ix) < int開始日_d Then

                                                    .対象_XX_日割開始日 = arr日割り終了日_k(ix) + 1
                                                    .対象_XX_日割終了日 = fc.d日付関係.日付D_Int(m請求計算情報.請求年月_月末)

                                                ElseIf 1 < ix AndAlso arr日割り終了日_k(ix - 1) < int開始日_d Then

                                                    ' A start between periods 1 and 2 gives the gap from
                                                    ' the day after period 1 ends to the day before
                                                    ' period 2 begins.
                                                    .対象_XX_日割開始日 = arr日割り終了日_k(1) + 1
                                                    .対象_XX_日割終了日 = arr日割り開始日_k(2) - 1

                                                ElseIf int開始日_d < arr日割り開始日_k(1) Then

                                                    ' A start before period 1 gives the gap from the
                                                    ' first day of the billing month to the day before
                                                    ' period 1.
                                                    .対象_XX_日割開始日 = fc.d日付関係.日付D_Int(m請求計算情報.請求年月_月初)
                                                    .対象_XX_日割終了日 = arr日割り開始日_k(1) - 1

                                                End If

                                            Else

                                            End If

                                        End If

                                    End If

                                    ' The service code is recalculated from the month-unit data
                                    ' and the cached user information, since the pro-rata period
                                    ' may have just changed.
                                    Dim c利用者情報 As cCashRiyosya = mCashManager.Get利用者情報(m請求計算情報.FK_利用者)
                                    .Setサービスコード再計算(m請求計算情報._p予定または実績_月単位情報DBデータ, c利用者情報)

                                    Dim is既存_i As Boolean = False

                                    ' Searches the current mode's records for one that already has
                                    ' the same type, office, times, pro-rata period and
                                    ' small-scale category.
                                    For Each c月間DB_i In m請求計算情報._p予定または実績_月間DBデータ_リスト

                                        If c月間DB_i.Intサービス種類 = cNew.Intサービス種類 Then

                                            If c月間DB_i.FK_サービス事業所 = cNew.FK_サービス事業所 _
                                                AndAlso c月間DB_i.サービス開始日時 = cNew.サービス開始日時 _
                                                 AndAlso c月間DB_i.サービス終了日時 = cNew.サービス終了日時 _
                                                  AndAlso c月間DB_i.対象_XX_日割開始日 = cNew.対象_XX_日割開始日 _
                                                  AndAlso c月間DB_i.対象_XX_日割終了日 = cNew.対象_XX_日割終了日 _
                                                  AndAlso c月間DB_i.対象_7X_小規模多機能_サービス種別 = cNew.対象_7X_小規模多機能_サービス種別 Then

                                                is既存_i = True
                                                Exit For
                                            End If
                                        End If

                                    Next

                                    ' If such a record exists, this leaves the outer loop, so cNew
                                    ' is not added and is更新あり is not set by this click.
                                    If is既存_i Then

                                        Exit For
                                    End If

                                End If 'else 日割り範囲にいない場合

                            End If

                        End If

                        ' With this setting on, service types 11 and 61 have 対象_11_初回加算 reset to
                        ' "1.なし" on the clone rather than keeping the copied value.
                        If PropIni.IsDebug_訪問介護_初回加算_新対応 Then
                            If ToInt(.対象_サービス種類, False) = 11 OrElse ToInt(.対象_サービス種類, False) = 61 Then
                                .対象_11_初回加算 = "1.なし"
                            End If
                        End If

                        ' In the small-scale edition the clone's category is set from the clicked
                        ' cell. A 宿泊 cell matches none of these branches, so the clone keeps the
                        ' category it copied.
                        If Is小規模多機能版_認証済み Then
                            If clickObj.Is小規模多機能_提供票ビュー用_サービス種別_通い Then
                                .対象_7X_小規模多機能_サービス種別 = en.enumToString(en.小規模多機能サービス種別.通所, True)
                            ElseIf clickObj.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 Then
                                .対象_7X_小規模多機能_サービス種別 = en.enumToString(en.小規模多機能サービス種別.訪問, True)

                            ElseIf clickObj.Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 Then
                                .対象_7X_小規模多機能_サービス種別 = en.enumToString(en.小規模多機能サービス種別.複合型サービス_訪問看護, True)

                            Else
                                '続く処理は不要
                            End If

                        End If

                    End With

                    ' For service types 13 and 63, the clone's 強制でリハビリ2超 is adjusted based on the
                    ' clicked service name.
                    If clickObj.intサービス種類 = 13 OrElse clickObj.intサービス種類 = 63 Then

                        ' The longer literal is tested first, and the shorter one counts only when
                        ' the longer one is absent, so a name that contains both is treated as the
                        ' 2超 case.
                        Dim isI_5_2超 As Boolean = InStr(clickObj.サービス名称, "Ⅰ５・２超") > 0
                        'サービス名称がある場合、後から加算名を手動変更できる要件があるため

                        Dim isI_5 As Boolean = InStr(clickObj.サービス名称, "Ⅰ５") > 0 AndAlso isI_5_2超 = False

                        If isI_5_2超 OrElse isI_5 Then

                            ' The first record in the current mode with the same type and office,
                            ' 資格者区分 2 and the same start day is the reference.
                            For Each c月間DB As c月間DB_データ In m請求計算情報._p予定または実績_月間DBデータ_リスト

                                If clickObj.intサービス種類 = c月間DB.Intサービス種類 AndAlso
                                   clickObj.FK_事業所 = c月間DB.FK_サービス事業所 AndAlso
                                   2 = ToInt(c月間DB.対象_13_資格者区分, False) AndAlso
                                   fc.d日付関係.日付D_Int(clickObj.サービス開始_日時) = fc.d日付関係.日付D_Int(c月間DB.サービス開始日時) Then

                                    ' For the plain name the clone is set to 該当 when the reference
                                    ' has the value 2. For the 2超 name it is set to 非該当 when the
                                    ' reference does not. In every other case the clone keeps the
                                    ' copied value.
                                    If isI_5 Then
                                        If 2 = ToInt(c月間DB.対象_13_強制でリハビリ2超, False) Then
                                            cNew.対象_13_強制でリハビリ2超 = cVal._2該当()
                                        Else
                                            '続く処理は不要
                                        End If
                                    ElseIf isI_5_2超 Then
                                        If 2 = ToInt(c月間DB.対象_13_強制でリハビリ2超, False) Then
                                            '続く処理は不要
                                        Else
                                            cNew.対象_13_強制でリハビリ2超 = cVal._1非該当()
                                        End If
                                    End If

                                    Exit For
                                End If
                            Next

                        End If

                    End If

                    is更新あり = True

                    ' The clone is added to the plan list. Its linked medical record, if any, gets
                    ' the clicked times and is added to the medical plan list before the medical
                    ' recalculations run on that list.
                    If Isプラン = True Then

                        m請求計算情報.DB月間プラン_リスト.Add(cNew)
                        If cNew._医療_月間DB_データ IsNot Nothing Then
                            ' A new GUID is written to both the medical record and cNew, so the
                            ' pair shares one key that no other record has.
                            cNew._医療_月間DB_データ.更新キー = System.Guid.NewGuid.ToString
                            cNew.更新キー = cNew._医療_月間DB_データ.更新キー
                            cNew._医療_月間DB_データ.サービス開始日時 = clickObj.サービス開始_日時
                            cNew._医療_月間DB_データ.サービス終了日時 = clickObj.サービス終了_日時
                            m請求計算情報_医療.DB月間予定_リスト.Add(cNew._医療_月間DB_データ)
                            ' Visit-count, psychiatric-Ⅱ and infant calculations run on the whole
                            ' medical plan list after the addition, so they include the new
                            ' record.
                            c月間スケジュール13_訪問看護.m_Set複数回訪問自動算定(fc.d日付関係.西暦YM_Int(m請求計算情報_医療.請求年月_月初), m請求計算情報_医療.DB月間予定_リスト)


                            ' The psychiatric-Ⅱ count only runs when the new record's care-fee
                            ' class is 精神療養費Ⅱ, and it receives the new record's start and end.
                            If c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ = cNew._医療_月間DB_データ._療養費区分 Then

                                c月間スケジュール13_訪問看護.m_Set精神基本療養費Ⅱ回数(m請求計算情報_医療.DB月間予定_リスト, en.プランまたは実績.プラン _
                                                                                  , cNew._医療_月間DB_データ.サービス開始日時, cNew._医療_月間DB_データ.サービス終了日時)

                            End If


                            ' The infant calculation runs before the monthly add-on adjustment,
                            ' which is given the new record.
                            m請求計算情報_医療.m_Set乳幼児_幼児_自動算定(m請求計算情報_医療.DB月間予定_リスト)

                            c月間スケジュール13_訪問看護.s_Set医療_提供票での月単位加算調整(m請求計算情報_医療.DB月間予定_リスト, cNew)

                        End If

                    Else

                        '実績の場合、付き添いの対象かどうが変わることがある
                        cNew.Set実績付帯サービス(Nothing)

                        m請求計算情報.DB月間実績_リスト.Add(cNew)
                        ' This is the actual-mode counterpart of the plan branch, working on the
                        ' medical actual list.
                        If cNew._医療_月間DB_データ IsNot Nothing Then
                            cNew._医療_月間DB_データ.更新キー = System.Guid.NewGuid.ToString
                            cNew.更新キー = cNew._医療_月間DB_データ.更新キー
                            cNew._医療_月間DB_データ.サービス開始日時 = clickObj.サービス開始_日時
                            cNew._医療_月間DB_データ.サービス終了日時 = clickObj.サービス終了_日時
                            m請求計算情報_医療.DB月間実績_リスト.Add(cNew._医療_月間DB_データ)
                            c月間スケジュール13_訪問看護.m_Set複数回訪問自動算定(fc.d日付関係.西暦YM_Int(m請求計算情報_医療.請求年月_月初), m請求計算情報_医療.DB月間実績_リスト)

                            If c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ = cNew._医療_月間DB_データ._療養費区分 Then
                                c月間スケジュール13_訪問看護.m_Set精神基本療養費Ⅱ回数(m請求計算情報_医療.DB月間実績_リスト, en.プランまたは実績.実績 _
                                                                                  , cNew._医療_月間DB_データ.サービス開始日時, cNew._医療_月間DB_データ.サービス終了日時)
                            End If


                            m請求計算情報_医療.m_Set乳幼児_幼児_自動算定(m請求計算情報_医療.DB月間実績_リスト)

                            '実績では、実績側に移写してあるため、ここはプラン参照しなくてもＯＫ
                            c月間スケジュール13_訪問看護.s_Set医療_提供票での月単位加算調整(m請求計算情報_医療.DB月間実績_リスト, cNew)


                        End If

                    End If

                    is更新あり = True

                    ' Only one clone is created per click.
                    Exit For

                ElseIf action = en.提供票_日付ボタン.吹き出し表示_新規 OrElse action = en.提供票_日付ボタン.吹き出し表示_既存 Then

                    ' Balloon path: the record carrying c更新キー is opened in the balloon editor. The
                    ' comparison uses the key only.
                    If c月間データ_i.更新キー = c更新キー Then

                        '日付0で表示のため更新キーのみを見る
                        cNew = c月間データ_i

                        Dim 同じ_事前対応事前チェックする As c月間DB_データ = Nothing
                        ' Looks for the same key in the current mode's own list to see whether the
                        ' record already belongs to it.
                        For Each 月間_i In m請求計算情報._p予定または実績_月間DBデータ_リスト

                            If c月間データ_i.更新キー = 月間_i.更新キー Then
                                同じ_事前対応事前チェックする = 月間_i
                                Exit For
                            End If
                        Next

                        ' If the times are unchanged and the record is already in the current
                        ' mode's list, it is shown as it is and no copy is made.
                        If cNew.サービス開始日時 =
                            clickObj.サービス開始_日時 _
                        AndAlso cNew.サービス終了日時 =
                        clickObj.サービス終了_日時 Then
                            If 同じ_事前対応事前チェックする Is Nothing = False Then
                                GoTo EndLabel
                            End If
                        End If

                        ' In every other case a temporary clone with the clicked times is added to
                        ' the current list, and its medical record gets the same times.
                        cNew = New c月間DB_データ
                        cNew.Clone(c月間データ_i)

                        '経過措置のための一部書き換え
                        cNew.サービス開始日時 = clickObj.サービス開始_日時
                        cNew.サービス終了日時 = clickObj.サービス終了_日時

                        If cNew._医療_月間DB_データ IsNot Nothing Then
                            cNew._医療_月間DB_データ.サービス開始日時 = cNew.サービス開始日時
                            cNew._医療_月間DB_データ.サービス終了日時 = cNew.サービス終了日時
                        End If

                        ' This flag marks the clone as a temporary provision-sheet schedule.
                        cNew.Is提供票で仮の新規スケジュール = True

                        cNew.PK_XX居宅月間 = cNew(m請求計算情報.氏名)

                        If Isプラン = True Then

                            m請求計算情報.DB月間プラン_リスト.Add(cNew)

                        Else

                            m請求計算情報.DB月間実績_リスト.Add(cNew)

                        End If

                        '""が仮削除
                        If cNew._医療_月間DB_データ IsNot Nothing Then
                            ' The monthly add-on adjustment only runs for the medical record when
                            ' its 退院時共同指導加算 is not "".
                            If "" <> cNew._医療_月間DB_データ.退院時共同指導加算 Then

                                If Isプラン Then

                                    c月間スケジュール13_訪問看護.s_Set医療_提供票での月単位加算調整(m請求計算情報_医療.DB月間予定_リスト, cNew)
                                Else
                                    c月間スケジュール13_訪問看護.s_Set医療_提供票での月単位加算調整(m請求計算情報_医療.DB月間実績_リスト, cNew)

                                End If

                            End If
                        End If
' Both paths converge here, and cNew is either the existing record or the new temporary clone.
EndLabel:

                        Dim list月間_仮 As New List(Of c月間DB_データ)
                        list月間_仮.Add(cNew)
                        is更新あり = True

                        Dim list月間_view_仮 As List(Of c表示用スケジュール_共通)
                        ' A one-item display list is built from cNew together with the service
                        ' start and end record lists.
                        list月間_view_仮 = c表示用スケジュール_共通.Create月間スケジュールリスト(list月間_仮, m請求計算情報.DBサービス開始終了_記録ListOfリスト)

                        Dim view仮_i As c表示用スケジュール_共通
                        view仮_i = list月間_view_仮.Item(0)
                        ' The display item is given a size of 1×1. Setting the local variable to
                        ' Nothing afterwards clears only that reference; the item stays in
                        ' list月間_view_仮.
                        view仮_i.height = 1
                        view仮_i.width = 1
                        view仮_i = Nothing


                        Dim プランまたは実績 As en.プランまたは実績

                        プランまたは実績 = en.プランまたは実績.実績
                        If Isプラン = True Then
                            プランまたは実績 = en.プランまたは実績.プラン
                        End If


                        ' The flag records that this balloon was opened from the provision-sheet
                        ' view before Show吹き出し_月間スケジュール is called.
                        mIs提供票形式で右クリックによる吹き出し表示 = True
                        Show吹き出し_月間スケジュール(Nothing, list月間_view_仮(0), Nothing, プランまたは実績)

                        ' The method returns here, so the deletion clean-up and the recalculation
                        ' block below do not run on this path.
                        Exit Sub

                    End If
                End If
            End If
        Next

        ' After a delete action, three removal routines run for deduction rows whether or not a
        ' record was actually removed.
        If action = en.提供票_日付ボタン.削除 Then
            Call s_delete定期巡回_通所利用減算行()
            Call s_delete複合型サービス_医療特別指示書減算行()
            Call s_delete訪問看護の定期巡回_特別指示減算行()
        End If


        ' The recalculation runs when a record was removed or a clone was added.
        If is更新あり Then

            Dim listDB月単位_i As List(Of c月間DB_データ)
            listDB月単位_i = m請求計算情報.DB月間プラン_リスト

            Dim m請求単位_i As c請求_月単位情報
            m請求単位_i = m請求計算情報.DB月単位情報_プラン
            If Is実績 Then
                listDB月単位_i = m請求計算情報.DB月間実績_リスト

                m請求単位_i = m請求計算情報.DB月単位情報_実績
            End If

            ' The month-unit data of the current mode is rebuilt from its list before the billing
            ' calculation.
            m請求単位_i.Set月単位情報_再設定(listDB月単位_i)


            If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then

                Dim list医療_月間_i As List(Of c医療_月間DB_データ)
                list医療_月間_i = m請求計算情報_医療.DB月間予定_リスト

                Dim m医療_月単位情報 As c医療_請求_月単位情報
                m医療_月単位情報 = m請求計算情報_医療.DB月単位情報_予定

                If Is実績 Then

                    list医療_月間_i = m請求計算情報_医療.DB月間実績_リスト
                    m医療_月単位情報 = m請求計算情報_医療.DB月単位情報_実績
                End If

                ' As in the deletion path, the medical list is sorted and its month-unit data
                ' rebuilt, this time passing cNew. That value is Nothing after a deletion.
                list医療_月間_i.Sort(New cソート_医療_月間_値比較)


                If Is実績 Then
                    ' The add-on duplication check receives both the care and medical month-unit
                    ' data.
                    m医療_月単位情報.Set月単位情報_再設定(list医療_月間_i, en.プランまたは実績.実績, Nothing, cNew, Nothing)
                Else
                    m医療_月単位情報.Set月単位情報_再設定(list医療_月間_i, en.プランまたは実績.プラン, Nothing, cNew, Nothing)
                End If

                f_Check加算重複_訪問看護(m請求単位_i, m医療_月単位情報)
            End If

            ' Only the current mode is flagged as needing a billing calculation before calc請求計算
            ' runs.
            If Isプラン Then
                mIsNeed請求計算_プラン = True
            Else
                mIsNeed請求計算_実績 = True
            End If

            calc請求計算(True)

            ' Depending on mIsNeedRefreshView, either just the monthly list is redrawn or the
            ' whole main view is.
            If mIsNeedRefreshView = False Then

                dispList月間スケジュール(listDB月単位_i)
            Else
                dispViewMain()
            End If

            Me.IsUpdate = True

        End If

    End Sub


    ''' <summary>
    ''' Records the day of the clicked item, or 0 when no item is given, as the focus day, then
    ''' repaints the day gauge so the change is drawn.
    ''' </summary>
    Private Sub クライアントForm_Focus月間スケジュール(ByVal sender As Object, ByVal clickObj As c表示用スケジュール_共通)
        With クライアントForm

            mフォーカス日付 = 0

            If clickObj IsNot Nothing Then

                With clickObj

                    mフォーカス日付 = fc.d日付関係.日付D_Int(.サービス開始日時)
                End With
            Else

                mフォーカス日付 = 0
            End If
            ' The gauge is repainted after mフォーカス日付 has been updated.
            .pic曜日_日付ゲージ.Refresh()


            ' Input focus moves to the count picture only in the monthly view format.
            If mView表示形式 = en.View表示形式.月間 Then

                .pic計画活動_提供回数.Focus()
            End If

        End With
    End Sub


    ''' <summary>
    ''' Passes the wheel event unchanged to the weekly activity list.
    ''' </summary>
    Private Sub クライアントForm_Wheel月間スケジュール(ByVal e As System.Windows.Forms.MouseEventArgs)

        クライアントForm.lst週間活動_提供回数._MyWheel(e)

    End Sub

    ''' <summary>
    ''' Passes the wheel event unchanged to the short-stay and welfare-equipment list.
    ''' </summary>
    Private Sub クライアントForm_Wheel短期系_福祉用具スケジュール(ByVal e As System.Windows.Forms.MouseEventArgs)
        クライアントForm.lst月間_短期系_福祉用具._MyWheel(e)
    End Sub

    Private Sub クライアントForm_Wheel週間スケジュール(ByVal e As System.Windows.Forms.MouseEventArgs)


        ' A copy of the event is made with the wheel delta doubled, so this view scrolls twice as
        ' far per notch. For example, a delta of 120 becomes 240.
        Dim e2 As New System.Windows.Forms.MouseEventArgs(e.Button, e.Clicks, e.X, e.Y, e.Delta * 2)

        クライアントForm.lst週間活動_提供回数._MyWheel(e2)

    End Sub


    ''' <summary>
    ''' Passes the wheel event unchanged to the same list the monthly handler uses.
    ''' </summary>
    Private Sub クライアントForm_Wheel提供票スケジュール(ByVal e As System.Windows.Forms.MouseEventArgs)

        クライアントForm.lst週間活動_提供回数._MyWheel(e)

    End Sub


    ''' <summary>
    ''' Opens the balloon for the double-clicked item, in plan or actual mode depending on Is実績.
    ''' </summary>
    Private Sub クライアントForm_DoubleClick月間スケジュール(ByVal sender As Object, ByVal clickObj As c表示用スケジュール_共通)

        Dim plan実績 As en.プランまたは実績
        plan実績 = en.プランまたは実績.プラン
        If Is実績 Then
            plan実績 = en.プランまたは実績.実績
        End If

        Show吹き出し_月間スケジュール(sender, clickObj, Nothing, plan実績)

    End Sub

#End Region


End Class
