' Decides whether two monthly schedule rows, or a monthly row and a billing base row, describe the
' same service for deletion, and merges a changed or pasted set of monthly rows into an existing
' month list. Both public Equals methods pass their fields to one private comparer, which picks
' the time fields to compare by schedule kind, and then add their own kind-specific checks. The
' merge checks each original row against a reference row and the new list, and collects rows to
' drop from each side. It removes those rows after the scan, appends the surviving new rows, and
' then copies initial-addition and regional surcharge settings from the first new row onto
' matching rows. The merge can stop for a yes/no message box.
Partial Public Class c月間DB_データ
    Implements System.IComparable
    Implements I介護スケジュール_初回加算

#Region "サービス区分展開有し"

    '親データへのキー

    'サービス情報


#End Region

#Region "サービス区分"
    ''' <summary>
    ''' Parameters ending in 1 come from the other row and those ending in 2 from this row, and only
    ''' side 1's kind flags choose the branch. A ride-assist row needs side 2 to be ride-assist too,
    ''' with an identical start. A night-visit base row only needs side 2 to be night-visit base. A
    ''' period row compares start and end by calendar date. An ordinary row compares full start and
    ''' end, or only hour and minute when dates are ignored. The result is True only if the branch,
    ''' the code check, integer service type and office key all agree.
    ''' </summary>
    Private Function equals_削除専用_Sub(is通常のスケジュールで日付を無視する As Boolean, iサービス種類1 As String, iサービス種類2 As String, iIs通院乗降1 As Boolean, iIs通院乗降2 As Boolean, iIs福祉用具1 As Boolean, iIs福祉用具2 As Boolean, iIs夜間訪問_基本_スケジュール1 As Boolean, iIs夜間訪問_基本_スケジュール2 As Boolean, iIs期間あり_スケジュール1 As Boolean, iIs期間あり_スケジュール2 As Boolean, iサービス開始日時1 As DateTime, iサービス開始日時2 As DateTime, iサービス終了日時1 As DateTime, iサービス終了日時2 As DateTime, iサービスコード1 As String, iサービスコード2 As String, iFK_サービス事業所1 As String, iFK_サービス事業所2 As String) As Boolean
        Dim ret As Boolean
        ret = True
        If iIs通院乗降1 = True Then
            If iIs通院乗降1 <> iIs通院乗降2 Then
                ret = False
            Else
                If iサービス開始日時1 <> iサービス開始日時2 Then
                    ret = False
                End If
            End If
        Else
            If iIs夜間訪問_基本_スケジュール1 = True Then
                If iIs夜間訪問_基本_スケジュール2 <> True Then
                    ret = False
                End If
            ElseIf iIs期間あり_スケジュール1 = True Then
                ' Period rows ignore clock time, so day 1 at 9:00 to day 30 at 17:00 matches day 1
                ' at 0:00 to day 30 at 0:00.
                If d日付関係.西暦YMD(iサービス開始日時1) <> d日付関係.西暦YMD(iサービス開始日時2) OrElse d日付関係.西暦YMD(iサービス終了日時1) <> d日付関係.西暦YMD(iサービス終了日時2) Then
                    ret = False
                End If
            Else
                If is通常のスケジュールで日付を無視する Then
                    ' With dates ignored, a 9:00–10:00 row on day 3 matches a 9:00–10:00 row on
                    ' day 17.
                    If d日付関係.時間HM(iサービス開始日時1, False) <> d日付関係.時間HM(iサービス開始日時2, False) OrElse d日付関係.時間HM(iサービス終了日時1, False) <> d日付関係.時間HM(iサービス終了日時2, False) Then
                        ret = False
                    End If
                Else
                    If iサービス開始日時1 <> iサービス開始日時2 OrElse iサービス終了日時1 <> iサービス終了日時2 Then
                        ret = False
                    End If
                End If
            End If
        End If

        Dim str同一性確認用_サービスコード2 As String = iサービスコード2
        Dim str_iサービスコード1 As String = iサービスコード1
        ' For service type 15 the other row's first code character is written over this row's, so
        ' codes differing only there compare equal: "A123" against "B123" becomes "A123" against
        ' "A123".
        If 15 = ToInt(iサービス種類1, False) Then
            str同一性確認用_サービスコード2 = Mid(str_iサービスコード1, 1, 1) & Mid(str同一性確認用_サービスコード2, 2)
        End If

        ' Night-visit base and period rows skip the code comparison unless they are also
        ' welfare-equipment rows; every other row must have equal codes.
        If iIs福祉用具1 OrElse (iIs夜間訪問_基本_スケジュール1 = False AndAlso iIs期間あり_スケジュール1 = False) Then
            If str同一性確認用_サービスコード2 <> str_iサービスコード1 Then
                ret = False
            End If
        End If

        If ret = True AndAlso ToInt(iサービス種類1, False) = ToInt(iサービス種類2, False) AndAlso iFK_サービス事業所1 = iFK_サービス事業所2 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Community-type independent reduction lines and initial-addition lines short-circuit: when
    ''' both rows are the same such line, only the office key decides.
    ''' </summary>
    Public Function Equals_提供票行削除専用_完全一致(i月間_スケジュール As c月間DB_データ, Optional is通常のスケジュールで日付を無視する As Boolean = False) As Boolean
        Dim ret As Boolean

        Dim ii2 As c月間DB_データ = i月間_スケジュール
        Dim iMe_月間DB_データ_サービスコード As String = 対象_サービスコード
        Dim i2_月間DB_データ_サービスコード As String = ii2.対象_サービスコード

        If Is地域密着型_7X_減算独立行 Then
            If i月間_スケジュール.Is地域密着型_7X_減算独立行 Then
                Return FK_サービス事業所 = i月間_スケジュール.FK_サービス事業所
            End If
        End If
        If Is地域密着型_7X_初期加算行 Then
            If i月間_スケジュール.Is地域密着型_7X_初期加算行 Then
                Return FK_サービス事業所 = i月間_スケジュール.FK_サービス事業所
            End If
        End If

        ' Matching special lines have already returned, so any remaining difference in these flags
        ' means the rows are of different kinds.
        If Is地域密着型_7X_減算独立行 <> i月間_スケジュール.Is地域密着型_7X_減算独立行 Then
            Return False
        End If
        If Is地域密着型_7X_初期加算行 <> i月間_スケジュール.Is地域密着型_7X_初期加算行 Then
            Return False
        End If


        '共通部分
        ret = equals_削除専用_Sub(is通常のスケジュールで日付を無視する, ii2.対象_サービス種類, 対象_サービス種類, ii2.Is通院乗降, Is通院乗降, ii2.Is福祉用具, Is福祉用具, ii2.Is夜間訪問_基本, Is夜間訪問_基本, ii2.Is期間あり_スケジュール, Is期間あり_スケジュール, ii2.サービス開始日時, サービス開始日時, ii2.サービス終了日時, サービス終了日時, i2_月間DB_データ_サービスコード, iMe_月間DB_データ_サービスコード, ii2.FK_サービス事業所, FK_サービス事業所)
        If ret = True Then
            ' For these types, chosen by the other row's integer type, the daily-proration start
            ' and end dates must also match once the common check has passed.
            Select Case ii2.Intサービス種類
                Case 76, 77, 61, 65, 66, 71, 73, 75, 13
                    ret = ii2.対象_XX_日割開始日 = 対象_XX_日割開始日 AndAlso ii2.対象_XX_日割終了日 = 対象_XX_日割終了日 '2018/10/09 ADD
            End Select
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Compares this monthly row with a billing base row, always including dates, because the
    ''' common comparer is given False for ignoring them.
    ''' </summary>
    Public Function Equals_削除専用_完全一致(i請求_基本Data As c請求_基本, Optional ByVal isサービス種別 As Boolean = False) As Boolean
        Dim ret As Boolean

        Dim ii2 As c請求_基本 = i請求_基本Data
        Dim iMe_月間DB_データ_サービスコード As String = 対象_サービスコード
        Dim i2_月間DB_データ_サービスコード As String = ii2.サービスコード

        '共通部分
        ret = equals_削除専用_Sub(False, ii2.サービス種類, 対象_サービス種類, ii2.Is通院乗降, Is通院乗降, _
                                           ii2.Is福祉用具, Is福祉用具, ii2.Is夜間訪問_基本_スケジュール, Is夜間訪問_基本, _
                                           ii2.Is期間あり_スケジュール, Is期間あり_スケジュール, _
                                           ii2.サービス開始_日時, サービス開始日時, ii2.サービス終了_日時, サービス終了日時, _
                                           i2_月間DB_データ_サービスコード, iMe_月間DB_データ_サービスコード, ii2.FK_事業所, FK_サービス事業所)
        If ret = True Then
            ' For uninsured type 99 the common check is not enough, so the uninsured office name
            ' and unit price must match as well.
            If 99 = ToInt(ii2.サービス種類, False) Then
                If (対象_99_保険外事業所名 <> ii2.保険外事業所名) OrElse
                    (ToInt(対象_99_単価, True) <> ii2.保険外_単価) Then
                    ret = False
                End If
            End If
        End If
        If ret = True AndAlso isサービス種別 <> False AndAlso (73 = ToInt(ii2.サービス種類, False) OrElse 75 = ToInt(ii2.サービス種類, False) OrElse 77 = ToInt(ii2.サービス種類, False)) Then
            ' The flags are tried in order, and an empty branch means a match: 通い pairs with code
            ' 1, 訪問_介護 with 2, 訪問_看護 with 6 and 宿泊 with 3. If no pair holds, for example a 宿泊 flag
            ' with code 1, the rows differ.
            If ii2.Is小規模多機能_提供票ビュー用_サービス種別_通い AndAlso ToInt(対象_7X_小規模多機能_サービス種別, False) = 1 Then

            ElseIf ii2.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 AndAlso ToInt(対象_7X_小規模多機能_サービス種別, False) = 2 Then

            ElseIf ii2.Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 AndAlso ToInt(対象_7X_小規模多機能_サービス種別, False) = 6 Then

            ElseIf ii2.Is小規模多機能_提供票ビュー用_サービス種別_宿泊 AndAlso ToInt(対象_7X_小規模多機能_サービス種別, False) = 3 Then

            Else
                ret = False
            End If
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Both lists are changed in place. Original rows replaced or duplicated by new rows are
    ''' removed, and redundant new rows are removed before the rest are appended to the original
    ''' list.
    ''' </summary>
    Public Shared Sub 月間DBリストのマージ(i変更前の曜日 As String, i変更前の参考データ As c月間DB_データ, i変更後の曜日リスト As List(Of String), ByRef iOrg月間DBリスト As List(Of c月間DB_データ), ByRef iNew月間DBリスト As List(Of c月間DB_データ))
        Dim l_del_org_list As New List(Of c月間DB_データ)
        Dim l_del_new_list As New List(Of c月間DB_データ)
        ' Indexed by the day of month of each new row's start, from 1 to 31, so rows merged
        ' without a weekday list can be matched by day.
        Dim aryExistFLG(31) As Boolean
        For Each ixNewMe As c月間DB_データ In iNew月間DBリスト
            aryExistFLG(d日付関係.日付D_Int(ixNewMe.サービス開始日時)) = True
        Next

        Dim str_中山間事業所_Ref As String = i変更前の参考データ.対象_XX_中山間地域事業所加算
        Dim str_中山間利用者_Ref As String = i変更前の参考データ.対象_XX_中山間地域利用者加算

        For Each ixOrgMe As c月間DB_データ In iOrg月間DBリスト
            '通常スケジュール向け処理
            Dim b_条件を満たす_日付_Org = False
            ' A fresh copy of the reference row, so moving its times onto each original's date
            ' leaves the caller's reference data untouched.
            Dim ixRefMe As New c月間DB_データ

            With ixRefMe
                .Clone(i変更前の参考データ)

                If i変更前の参考データ.Is期間あり_スケジュール = False Then
                    Dim i_y As Integer = d日付関係.西暦Y_Int(ixOrgMe.サービス開始日時)
                    Dim i_m As Integer = d日付関係.西暦M_Int(ixOrgMe.サービス開始日時)
                    Dim i_d As Integer = d日付関係.日付D_Int(ixOrgMe.サービス開始日時)
                    Dim str_order As String = ""
                    str_order = d日付関係.時間HM(.サービス開始日時, False)
                    .サービス開始日時 = DateSerial(i_y, i_m, i_d) & " " & str_order
                    ' If the start time sorts after the end time, the service runs past midnight
                    ' and the end moves to the next day. A 22:00–06:00 row on day 10 becomes day
                    ' 10 22:00 to day 11 06:00, with DateSerial rolling day 32 into the next
                    ' month.
                    If str_order > d日付関係.時間HM(.サービス終了日時, False) Then i_d += 1
                    str_order = d日付関係.時間HM(.サービス終了日時, False)
                    .サービス終了日時 = DateSerial(i_y, i_m, i_d) & " " & str_order

                    ' The reference copy takes the original's uninsured unit price into the
                    ' content comparison below.
                    .対象_99_単価 = ixOrgMe.対象_99_単価
                End If
            End With
            Dim b_条件を満たす_内容 As Boolean = False
            ' False only when no weekday list is given and the reference row is uninsured. It is
            ' passed as the last flag to Equals_スケジュール一致.
            Dim b条件_スケジュールを結合後 As Boolean = Not (0 >= i変更後の曜日リスト.Count AndAlso ixRefMe.Is保険外_スケジュール)
            If ixOrgMe.Equals_スケジュール一致(ixRefMe, True, False, b条件_スケジュールを結合後) Then
                b_条件を満たす_内容 = True

                '条件を満たす場合
                If 0 < i変更後の曜日リスト.Count Then
                    ' With a weekday list, an original row qualifies by date when its start falls
                    ' on one of the listed weekdays.
                    Dim b_通常スケジュール曜日条件合致 As Boolean = False
                    For Each ix曜日 As String In i変更後の曜日リスト
                        '開始日時、終了日時は、初期値の年月日（仮）なのであくまで曜日の一致を確認するに留める
                        If d日付関係.曜日_String(ixOrgMe.サービス開始日時) = ix曜日 Then
                            b_条件を満たす_日付_Org = True
                            Exit For
                        End If
                    Next
                Else
                    ' Without a weekday list, an original row qualifies when the new list has a
                    ' row on the same day of month.
                    If aryExistFLG(d日付関係.日付D_Int(ixOrgMe.サービス開始日時)) Then b_条件を満たす_日付_Org = True
                End If
            End If

            ' A date-qualified original is paired with the first new row on the same day of month.
            ' When a previous weekday is given, the original must also fall on that weekday. The
            ' loop stops at that first pair.
            If b_条件を満たす_日付_Org Then
                'ただしコピー元とコピー先の日付が一致しているものに限る
                For Each ixNewMe As c月間DB_データ In iNew月間DBリスト
                    Dim b_条件を満たす_日付_New As Boolean = False
                    If "" <> i変更前の曜日 Then
                        '開始日時、終了日時は、初期値の年月日（仮）なのであくまで曜日の一致を確認するに留める
                        '　 と、スケジュールが通常タイプの場合は上記仮日付が全て01なので
                        '　　日付を含めて確認する必要がある()
                        If (d日付関係.曜日_String(ixOrgMe.サービス開始日時) = i変更前の曜日) _
                            AndAlso (d日付関係.日付D_Int(ixNewMe.サービス開始日時) = d日付関係.日付D_Int(ixOrgMe.サービス開始日時)) Then
                            b_条件を満たす_日付_New = True
                        End If
                    Else
                        If d日付関係.日付D_Int(ixNewMe.サービス開始日時) = d日付関係.日付D_Int(ixOrgMe.サービス開始日時) Then b_条件を満たす_日付_New = True
                    End If

                    If b_条件を満たす_日付_New Then
                        ' When the pair matches, the new row is dropped as redundant unless
                        ' medical initial-addition or target fields differ. In that case the
                        ' original is dropped, so the new row replaces it. When the pair does not
                        ' match, the original is dropped.
                        If ixOrgMe.Equals_スケジュール一致(ixNewMe, False, False, False) Then
                            '対象_11_初回加算 ADD START 2018/06/18
                            Dim b_初回加算が異なっている As Boolean = False
                            ' Medical initial-addition differences count only when this flag is on
                            ' and both rows carry medical data. Any non-Nothing list from
                            ' Getフィールド更新情報 is taken as a difference.
                            If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
                                If ixOrgMe._医療_月間DB_データ IsNot Nothing AndAlso _
                                    ixNewMe._医療_月間DB_データ IsNot Nothing Then
                                    Dim li訪問看護_初回加算_項目 As List(Of String) = ixOrgMe._医療_月間DB_データ.Getフィールド更新情報(ixNewMe._医療_月間DB_データ)
                                    b_初回加算が異なっている = (li訪問看護_初回加算_項目 IsNot Nothing)
                                End If
                            End If
                            If b_初回加算が異なっている OrElse ixOrgMe.is対象XXフィールド更新(ixNewMe) Then
                                '日付の一致を判断
                                l_del_org_list.Add(ixOrgMe)
                            Else
                                l_del_new_list.Add(ixNewMe)
                            End If
                        Else
                            '日付の一致を判断
                            l_del_org_list.Add(ixOrgMe)
                        End If
                        Exit For
                    End If
                Next
            Else
                '月間　コピー前のサービス開始日時の曜日と、月間コピー元データの曜日を比較、合致していない場合は対象外
                If "" <> i変更前の曜日 Then
                    ' Originals that failed the date check are handled only when they fall on the
                    ' previous weekday.
                    If i変更前の曜日 = d日付関係.曜日_String(ixOrgMe.サービス開始日時) Then
                        ' The content matched but the date did not, so the original row is
                        ' dropped.
                        If b_条件を満たす_内容 Then
                            l_del_org_list.Add(ixOrgMe)
                        Else
                            ' Period and small-multifunction overnight rows are left alone. Other
                            ' rows look for an overlapping new row on the same weekday.
                            If (ixOrgMe.Is期間あり_スケジュール OrElse ixOrgMe.Is小規模多機能_宿泊スケジュール) Then
                            Else
                                For Each ixNewMe As c月間DB_データ In iNew月間DBリスト
                                    If i変更前の曜日 = d日付関係.曜日_String(ixNewMe.サービス開始日時) Then
                                        '月間　曜日がコピー前のスケジュールと一致しているコピー先リストを走査

                                        '仮計算の年月日を含めたDateTime型により、スケジュール重複を判断
                                        Dim b_日付が重複している As Boolean = True
                                        ' Overlap uses half-open intervals within the same integer
                                        ' service type: 9:00–10:00 and 10:00–11:00 do not overlap,
                                        ' but 9:00–10:30 and 10:00–11:00 do.
                                        If ToInt(ixNewMe.対象_サービス種類, False) = ToInt(ixOrgMe.対象_サービス種類, False) _
                                                AndAlso Not (ixNewMe.サービス終了日時 <= ixOrgMe.サービス開始日時 _
                                                        OrElse ixOrgMe.サービス終了日時 <= ixNewMe.サービス開始日時) Then
                                            '重複している場合
                                        Else
                                            '重複していない場合
                                            b_日付が重複している = False
                                        End If

                                        ' An overlap counts as a duplicate only if the unit price
                                        ' (for uninsured rows) or the service code also matches.
                                        ' Only the first duplicate new row is dropped.
                                        If b_日付が重複している Then
                                            If ixNewMe.Is保険外_スケジュール Then
                                                If ixNewMe.対象_99_単価 <> ixOrgMe.対象_99_単価 Then b_日付が重複している = False
                                            Else
                                                If ixNewMe.対象_サービスコード <> ixOrgMe.対象_サービスコード Then b_日付が重複している = False
                                            End If
                                        End If

                                        If b_日付が重複している Then
                                            l_del_new_list.Add(ixNewMe)
                                            Exit For
                                        End If
                                    End If
                                Next
                            End If
                        End If
                    End If
                Else
                    ' With no previous weekday, an original is dropped only when its update key
                    ' equals the reference row's.
                    If i変更前の参考データ.更新キー = ixOrgMe.更新キー Then
                        l_del_org_list.Add(ixOrgMe)
                    End If
                End If
            End If
        Next
        '削除作業
        For Each ixMe As c月間DB_データ In l_del_org_list
            ' Removal waits until the scan ends, because changing a List while For Each enumerates
            ' it throws InvalidOperationException.
            iOrg月間DBリスト.Remove(ixMe)
        Next
        For Each ixMe As c月間DB_データ In l_del_new_list
            iNew月間DBリスト.Remove(ixMe)
        Next

        'コピー作業
        For Each ixc As c月間DB_データ In iNew月間DBリスト
            ' The surviving new rows themselves, not copies, get a blank primary key and the
            ' reference row's main and user keys before being appended. ixMeNew below is therefore
            ' also in iOrg月間DBリスト.
            Dim ixo As c月間DB_データ = ixc
            ixo.PK_XX居宅月間 = ""
            ixo.FK_XXメイン = i変更前の参考データ.FK_XXメイン
            ixo.FK_利用者 = i変更前の参考データ.FK_利用者
            iOrg月間DBリスト.Add(ixo)
        Next

        ' All later steps take their settings from the first surviving new row. With nothing left
        ' to add, only the final same-day cleanup runs.
        If 0 < iNew月間DBリスト.Count Then
            Dim ixMeNew As c月間DB_データ = iNew月間DBリスト(0)
            If PropIni.IsDebug_訪問介護_初回加算_新対応 Then
                If 11 = ToInt(ixMeNew.対象_サービス種類, False) OrElse 61 = ToInt(ixMeNew.対象_サービス種類, False) Then
                    If 2 = ToInt(ixMeNew.対象_11_初回加算, False) Then
                        ' With several new rows, every same-type, same-office row is set to
                        ' "1.なし", and then the row with the earliest start gets "2.あり". With rows
                        ' starting on day 3 and day 10, day 3 keeps the addition.
                        If 2 <= iNew月間DBリスト.Count Then
                            Dim ixOrgMe As c月間DB_データ = Nothing
                            For Each ixSyokiki_Scan As c月間DB_データ In iOrg月間DBリスト
                                If 11 = ToInt(ixSyokiki_Scan.対象_サービス種類, False) OrElse 61 = ToInt(ixSyokiki_Scan.対象_サービス種類, False) Then
                                Else
                                    Continue For
                                End If
                                '　事業所の一致
                                '　サービス種類の一致
                                If ToInt(ixMeNew.対象_サービス種類, False) = ToInt(ixSyokiki_Scan.対象_サービス種類, False) AndAlso ixMeNew.FK_サービス事業所 = ixSyokiki_Scan.FK_サービス事業所 Then
                                Else
                                    Continue For
                                End If
                                If ixOrgMe Is Nothing Then
                                    ixOrgMe = ixSyokiki_Scan
                                Else
                                    If ixSyokiki_Scan.サービス開始日時 < ixOrgMe.サービス開始日時 Then
                                        ixOrgMe = ixSyokiki_Scan
                                    End If
                                End If
                                ixSyokiki_Scan.対象_11_初回加算 = "1.なし" '初回加算_なし
                            Next
                            If ixOrgMe IsNot Nothing Then
                                ixOrgMe.対象_11_初回加算 = "2.あり" '初回加算_あり
                            End If
                        Else
                            ' With a single new row, other same-type, same-office rows lose the
                            ' addition. Rows starting exactly when the new row starts, including
                            ' the new row itself, keep their value.
                            For Each ixSyokiki_Scan As c月間DB_データ In iOrg月間DBリスト
                                If 11 = ToInt(ixSyokiki_Scan.対象_サービス種類, False) OrElse 61 = ToInt(ixSyokiki_Scan.対象_サービス種類, False) Then
                                Else
                                    Continue For
                                End If
                                '　事業所の一致
                                '　サービス種類の一致
                                If ToInt(ixMeNew.対象_サービス種類, False) = ToInt(ixSyokiki_Scan.対象_サービス種類, False) AndAlso ixMeNew.FK_サービス事業所 = ixSyokiki_Scan.FK_サービス事業所 Then
                                Else
                                    Continue For
                                End If
                                If ixSyokiki_Scan.サービス開始日時 <> ixMeNew.サービス開始日時 Then
                                    '初回加算なし
                                    ixSyokiki_Scan.対象_11_初回加算 = "1.なし" '初回加算_なし
                                End If
                            Next
                        End If
                    End If
                End If
            End If

            Dim b_事業所確認_既存とペースト先での中山間地域利用者加算が異なっているので確認を行った結果_中山間地域利用者加算は無効の修正がキャンセルされている As Boolean = False
            ' The user is asked at most once, for the first same-office, same-type row whose
            ' regional-user flag differs from the new row's. Answering No sets the cancel flag
            ' used below.
            If PropIni.IsDebug_中山間利用者加算設定ダイアログ表示 Then
                For Each ixc As c月間DB_データ In iOrg月間DBリスト
                    Dim ixo As c月間DB_データ = ixc
                    If (ixo.Is中山間地域利用者 = Not ixMeNew.Is中山間地域利用者) _
                            AndAlso (ixo.FK_サービス事業所 = ixMeNew.FK_サービス事業所) _
                            AndAlso (ToInt(ixo.対象_サービス種類, False) = ToInt(ixMeNew.対象_サービス種類, False)) Then
                        Dim str_msg As String = "「なし」"
                        If ixMeNew.Is中山間地域利用者 Then str_msg = "「あり」"
                        If MsgBox("この中山間利用者加算" & str_msg & "を、スケジュール全体に反映しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            b_事業所確認_既存とペースト先での中山間地域利用者加算が異なっているので確認を行った結果_中山間地域利用者加算は無効の修正がキャンセルされている = True
                        End If
                        Exit For
                    End If
                Next
            End If

            ' Settings go only to rows with the same type and office as the new row. Type 71 gets
            ' only its municipal addition. Types 73, 76 and 77 get the small-multifunction
            ' municipal addition, and 76 also gets the regional additions. The other listed types
            ' get the regional additions and initial-addition handling.
            Select Case ToInt(ixMeNew.対象_サービス種類, False)
                Case 11, 12, 13, 14, 15, 16, 17, _
                    61, 62, 63, 64, 65, 66, 67, _
                    71, 73, 76, 77

                    Dim iユーザーを選択した新サービス種類 As Integer = ToInt(ixMeNew.対象_サービス種類, False)
                    For Each ixc As c月間DB_データ In iOrg月間DBリスト
                        Dim ixo As c月間DB_データ = ixc
                        If (iユーザーを選択した新サービス種類 = ToInt(ixo.対象_サービス種類, False)) _
                            AndAlso (ixo.FK_サービス事業所 = ixMeNew.FK_サービス事業所) Then
                            If 71 = iユーザーを選択した新サービス種類 Then
                                ixo.対象_71_夜間訪問_市町村独自加算 = ixMeNew.対象_71_夜間訪問_市町村独自加算
                                Continue For
                            End If
                            If 73 = iユーザーを選択した新サービス種類 _
                                OrElse 76 = iユーザーを選択した新サービス種類 _
                                OrElse 77 = iユーザーを選択した新サービス種類 Then
                                ixo.対象_7X_小規模多機能_市町村独自加算 = ixMeNew.対象_7X_小規模多機能_市町村独自加算
                                If 76 = iユーザーを選択した新サービス種類 Then
                                    ixo.対象_XX_中山間地域事業所加算 = ixMeNew.対象_XX_中山間地域事業所加算
                                    ' The regional-user addition is copied when the row has
                                    ' exactly the new row's times or the user did not cancel.
                                    ' After a cancel, only rows with identical times receive it.
                                    If (ixo.サービス開始日時 = ixMeNew.サービス開始日時 AndAlso ixo.サービス終了日時 = ixMeNew.サービス終了日時) _
                                        OrElse Not b_事業所確認_既存とペースト先での中山間地域利用者加算が異なっているので確認を行った結果_中山間地域利用者加算は無効の修正がキャンセルされている Then
                                        ixo.対象_XX_中山間地域利用者加算 = ixMeNew.対象_XX_中山間地域利用者加算
                                    End If
                                End If
                                Continue For
                            End If
                            ixo.対象_XX_中山間地域事業所加算 = ixMeNew.対象_XX_中山間地域事業所加算
                            If (ixo.サービス開始日時 = ixMeNew.サービス開始日時 AndAlso ixo.サービス終了日時 = ixMeNew.サービス終了日時) _
                                OrElse Not b_事業所確認_既存とペースト先での中山間地域利用者加算が異なっているので確認を行った結果_中山間地域利用者加算は無効の修正がキャンセルされている Then
                                ixo.対象_XX_中山間地域利用者加算 = ixMeNew.対象_XX_中山間地域利用者加算
                            End If

                            ' Each helper checks the type itself, so only visit-care and
                            ' visit-nursing rows are changed.
                            expand訪問介護_初回加算_月内のスケジュール(iユーザーを選択した新サービス種類, ixc, ixMeNew)
                            expand訪問看護_初回加算_月内のスケジュール(iユーザーを選択した新サービス種類, ixc, ixMeNew)

                        End If
                    Next
            End Select
        End If

        ' Runs whether or not any new rows remained, so the original list always goes through this
        ' cleanup at the end.
        s_delete月間DBデータ_リストの通所系同日重複スケジュール(iOrg月間DBリスト)

    End Sub
    ''' <summary>
    ''' For types 11 and 61, copies the new row's visit-care initial addition only when the
    ''' new-handling flag is off. When the flag is on, the block after the copy step has already set
    ''' these values.
    ''' </summary>
    Private Shared Sub expand訪問介護_初回加算_月内のスケジュール(syurui As Integer, ByRef 月内の既存スケジュール As c月間DB_データ, ByRef 新規のスケジュール As c月間DB_データ)
        If 11 = syurui OrElse 61 = syurui Then
            '新規の場合の初回加算はUpdtModeにより処理内で判断されることなので、この処理は不要
            If Not PropIni.IsDebug_訪問介護_初回加算_新対応 Then
                月内の既存スケジュール.対象_11_初回加算 = 新規のスケジュール.対象_11_初回加算
            End If
        End If
    End Sub
    ''' <summary>
    ''' For types 13 and 63, copies the visit-nursing initial addition from the new row onto the
    ''' existing row without further checks.
    ''' </summary>
    Private Shared Sub expand訪問看護_初回加算_月内のスケジュール(syurui As Integer, ByRef 月内の既存スケジュール As c月間DB_データ, ByRef 新規のスケジュール As c月間DB_データ)
        If 13 = syurui OrElse 63 = syurui Then
            月内の既存スケジュール.対象_13_初回加算 = 新規のスケジュール.対象_13_初回加算
        End If
    End Sub


#End Region

End Class
