' Finds a user's cancel, stop, absence, close and end records for a day of the billing month, and
' applies them to monthly day-service schedule lists by removing cancelled entries or moving start
' and end times, after a confirmation message. It also loads the cached user and insurance-card
' data into this billing object for one month. Set利用者情報_Cash reads the card for each day, rebuilds
' 保険証情報 whenever the card changes, and then calls Set利用者情報, which fixes 請求年月_月初 and 請求年月_月末 and
' clears schedule data. The lookups read DBサービス開始終了_記録ListOfリスト, indexed by day of month, so they
' depend on those month fields being set.
Partial Public Class c請求_利用者情報


    '請求管理Start---------------------------------------------------------------
    '請求管理End---------------------------------------------------------------

    Public Function f_Findサービス中止かキャンセル記録By曜日(ByVal i曜日 As String) As cデータ_サービス開始終了記録
        ' Scans every day from 1 to the last day of the billing month and returns the first
        ' cancel, stop or absence record found on a day with a matching weekday. Only the first
        ' character of each weekday string is compared, so an input of "月曜" matches every day
        ' whose weekday begins with "月".
        Dim i集計開始日時 As DateTime
        For wPOS As Integer = 1 To fc.d日付関係.日付D_Int(請求年月_月末)
            i集計開始日時 = fc.d日付関係.西暦YMD_Date日指定(請求年月_月初, wPOS)
            Dim w曜日 As String = fc.d日付関係.曜日_String(i集計開始日時)
            If Mid(w曜日, 1, 1) = Mid(i曜日, 1, 1) Then
                Dim wDBサービス開始終了_記録 As cデータ_サービス開始終了記録 = f_findサービス中止かキャンセル記録Sub(fc.d日付関係.日付D_Int(i集計開始日時))
                If wDBサービス開始終了_記録 IsNot Nothing Then Return wDBサービス開始終了_記録
            End If
        Next
        ' No matching weekday in the month, or no qualifying record on any matching day.
        Return Nothing
    End Function
    Public Function f_Findサービス中止かキャンセル記録(ByVal i対象年月日 As DateTime) As cデータ_サービス開始終了記録
        ' Converts the date to its day-of-month number, which indexes the per-day record lists.
        Return f_findサービス中止かキャンセル記録Sub(fc.d日付関係.日付D_Int(i対象年月日))
    End Function
    Private Function f_findサービス中止かキャンセル記録Sub(ByVal i日付 As Integer) As cデータ_サービス開始終了記録
        ' Records are checked in list order, so when one day holds several records, the first one
        ' of the three accepted kinds wins.
        For Each cDBSseDetail As cデータ_サービス開始終了記録 In DBサービス開始終了_記録ListOfリスト(i日付)
            ' The three empty branches accept キャンセル, 中止 and 欠席 by falling through to the Return.
            ' Every other kind skips to the next record.
            If cDBSseDetail._p記録区分 = en.サービス開始終了記録.キャンセル Then
            ElseIf cDBSseDetail._p記録区分 = en.サービス開始終了記録.中止 Then
            ElseIf cDBSseDetail._p記録区分 = en.サービス開始終了記録.欠席 Then
            Else
                Continue For
            End If
            Return cDBSseDetail
        Next
        ' An empty list for the day also ends here.
        Return Nothing
    End Function
    Public Function f_Findサービス〆記録(ByVal i対象年月日 As DateTime) As cデータ_サービス開始終了記録
        ' Returns the first 〆 record of the given day, or Nothing.
        For Each wDBサービス開始終了_記録 As cデータ_サービス開始終了記録 In DBサービス開始終了_記録ListOfリスト(fc.d日付関係.日付D_Int(i対象年月日))
            If wDBサービス開始終了_記録._p記録区分 = en.サービス開始終了記録.〆 Then Return wDBサービス開始終了_記録
        Next
        Return Nothing
    End Function
    Public Function f_Findサービス終了記録(ByVal i対象年月日 As DateTime) As cデータ_サービス開始終了記録
        ' Returns the first 終了 record of the given day, or Nothing.
        For Each wDBサービス開始終了_記録 As cデータ_サービス開始終了記録 In DBサービス開始終了_記録ListOfリスト(fc.d日付関係.日付D_Int(i対象年月日))
            If wDBサービス開始終了_記録._p記録区分 = en.サービス開始終了記録.終了 Then Return wDBサービス開始終了_記録
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Removes from the caller's list the day-service entries of the user's own office that have a
    ''' cancel, stop or absence record of the same service type on their start day. It returns True
    ''' only when something was removed.
    ''' </summary>
    Public Function f_Remove月間スケジュール_リストByサービス開始終了_記録データ(ByVal i月間スケジュールリスト As List(Of c月間DB_データ),
                                                                                    Optional ByVal isメッセージを表示する As Boolean = True) As Boolean

        Dim wリスト As New List(Of c月間DB_データ)
        Dim wOLD月間スケジュールリスト As New List(Of String)

        For Each wC月間DB_データ As c月間DB_データ In i月間スケジュールリスト
            ' Only day-service entries whose office equals the authenticated own office for that
            ' service type are considered.
            If wC月間DB_データ.Is通所系スケジュール = False Then Continue For '通所以外
            If mCashManager.認証適用後のサービス種類別自社FK_事業所List(wC月間DB_データ.Intサービス種類) <> wC月間DB_データ.FK_サービス事業所 Then Continue For '自事業所以外

            ' The status is reset first, so only entries matched below carry a status into the
            ' message and into later calls.
            wC月間DB_データ._記録ステータス = ""
            For Each wDBサービス開始終了_記録 As cデータ_サービス開始終了記録 In DBサービス開始終了_記録ListOfリスト(fc.d日付関係.日付D_Int(wC月間DB_データ.サービス開始日時))
                ' Records of any other kind are ignored. The record's service type is compared as
                ' a string with the type that the day-service settings derive for this entry.
                If wDBサービス開始終了_記録._p記録区分 <> en.サービス開始終了記録.キャンセル AndAlso wDBサービス開始終了_記録._p記録区分 <> en.サービス開始終了記録.中止 AndAlso wDBサービス開始終了_記録._p記録区分 <> en.サービス開始終了記録.欠席 Then Continue For
                If wDBサービス開始終了_記録.サービス種類 = CStr(c日常業務_サービス提供_通所系日付別設定.f_Get記録用_対象サービス種類(wC月間DB_データ)) Then
                    wリスト.Add(wC月間DB_データ)
                    wC月間DB_データ._記録ステータス = wDBサービス開始終了_記録._p記録区分.ToString
                    ' One matching record is enough, and Exit For keeps an entry from being added
                    ' twice.
                    Exit For
                End If
            Next
        Next
        If 0 < wリスト.Count Then
            Dim w記録有りリスト As String = ""
            ' At most 10 entries are written out. At the cutoff, the remainder count is appended
            ' instead: for 15 entries with the index at 10, the text reads "以下、5 件".
            Dim wCnt As Integer = 10
            Dim wFor As New cFor(Of c月間DB_データ)(wリスト, cFor(Of c月間DB_データ).en処理順.先頭から)
            For Each wC月間DB_データ As c月間DB_データ In wFor
                If w記録有りリスト <> "" Then w記録有りリスト &= ControlChars.Cr & ControlChars.Cr
                If wCnt <= wFor._pInt処理中Index Then
                    w記録有りリスト &= "  ... 以下、" & wリスト.Count - wFor._pInt処理中Index & " 件"
                    Exit For
                End If
                Dim wDBサービス開始終了_記録 As cデータ_サービス開始終了記録 = Me.f_Findサービス中止かキャンセル記録(wC月間DB_データ.サービス開始日時)
                ' Each line shows the date, the scheduled time range and the record kind saved in
                ' _記録ステータス.
                w記録有りリスト &= String.Format("{0} {1}-{2} (記録が「{3}」のため)", _
                              fc.d日付関係.和暦MD(wC月間DB_データ.サービス開始日時, False), _
                              fc.d日付関係.時間HM(wC月間DB_データ.サービス開始日時, False),
                              fc.d日付関係.時間HM(wC月間DB_データ.サービス終了日時, False),
                              wC月間DB_データ._記録ステータス
                              )
            Next

            If "" <> w記録有りリスト Then
                w記録有りリスト = "記録から以下のスケジュールを削除します。" & ControlChars.Cr & ControlChars.Cr & w記録有りリスト
                Dim wOK As Boolean = True
                If isメッセージを表示する Then
                    MsgBox(w記録有りリスト, MsgBoxStyle.Exclamation)
                    ' Holding Shift while closing the notice cancels the removal, and the function
                    ' returns False. With the message turned off, removal always proceeds.
                    If My.Computer.Keyboard.ShiftKeyDown = True Then
                        MsgBox("スケジュールの削除は行いません。", MsgBoxStyle.Exclamation)
                        wOK = False
                    End If
                End If
                If wOK Then
                    For Each wC月間DB_データ As c月間DB_データ In wリスト
                        ' Entries are removed by reference from the caller's list, so the caller
                        ' sees the shorter list.
                        i月間スケジュールリスト.Remove(wC月間DB_データ)
                    Next
                    Return True
                End If
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Returns the first 終了 record of the day where both changed start and end times parse as
    ''' dates. The callers below depend on this check before calling CDate on those times.
    ''' </summary>
    Private Function f_find記録から_終了かつ時間変更あり(ByVal i日付 As Integer) As cデータ_サービス開始終了記録
        For Each wDBサービス開始終了_記録 As cデータ_サービス開始終了記録 In DBサービス開始終了_記録ListOfリスト(i日付)
            If wDBサービス開始終了_記録._p記録区分 = en.サービス開始終了記録.終了 Then
                If IsDate(wDBサービス開始終了_記録.時間変更_開始時間) AndAlso IsDate(wDBサービス開始終了_記録.時間変更_終了時間) Then
                    Return wDBサービス開始終了_記録
                End If
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Rewrites the start and end times of the user's own day-service entries on every day that has
    ''' a qualifying 終了 record. It returns True only when the times were changed.
    ''' </summary>
    Public Function f_Change月間スケジュール開始終了時間_リストByサービス開始終了_記録データ(ByVal i月間スケジュールリスト As List(Of c月間DB_データ),
                                                                             Optional ByVal isメッセージを表示する As Boolean = True) As Boolean

        Dim wリスト As New List(Of c月間DB_データ)
        For Each wC月間DB_データ As c月間DB_データ In i月間スケジュールリスト
            If wC月間DB_データ.Is通所系スケジュール = False Then Continue For
            ' Uses the same own-office filter as the removal function. Unlike that function, it
            ' does not compare the service type of the record.
            If mCashManager.認証適用後のサービス種類別自社FK_事業所List(wC月間DB_データ.Intサービス種類) <> wC月間DB_データ.FK_サービス事業所 Then Continue For

            Dim wDBサービス開始終了_記録 As cデータ_サービス開始終了記録 = Me.f_find記録から_終了かつ時間変更あり(fc.d日付関係.日付D_Int(wC月間DB_データ.サービス開始日時))
            If wDBサービス開始終了_記録 IsNot Nothing Then
                wリスト.Add(wC月間DB_データ)
            End If
        Next
        If 0 < wリスト.Count Then
            Dim w記録有りリスト As String = ""
            ' The message follows the same 10-entry cutoff rule as the removal list.
            Dim wCnt As Integer = 10
            Dim wFor As New cFor(Of c月間DB_データ)(wリスト, cFor(Of c月間DB_データ).en処理順.先頭から)
            For Each wC月間DB_データ As c月間DB_データ In wFor
                If w記録有りリスト <> "" Then w記録有りリスト &= ControlChars.Cr & ControlChars.Cr
                If wCnt <= wFor._pInt処理中Index Then
                    w記録有りリスト &= "  ... 以下、" & wリスト.Count - wFor._pInt処理中Index & " 件"
                    Exit For
                End If
                Dim wDBサービス開始終了_記録 As cデータ_サービス開始終了記録 = Me.f_find記録から_終了かつ時間変更あり(fc.d日付関係.日付D_Int(wC月間DB_データ.サービス開始日時))
                ' Each line shows the current times, followed by the record kind and the
                ' replacement time range from the record.
                w記録有りリスト &= String.Format("{0} {1}-{2} (記録が「{3}」のため)",
                                                   fc.d日付関係.和暦MD(wC月間DB_データ.サービス開始日時, False),
                                                   fc.d日付関係.時間HM(wC月間DB_データ.サービス開始日時, False),
                                                   fc.d日付関係.時間HM(wC月間DB_データ.サービス終了日時, False),
                                                   wDBサービス開始終了_記録._p記録区分.ToString & "(" & wDBサービス開始終了_記録.時間変更_開始時間 & "-" & wDBサービス開始終了_記録.時間変更_終了時間 & ")")
            Next
            If "" <> w記録有りリスト Then
                w記録有りリスト = "記録から以下のスケジュールの開始・終了時間を変更します。" & ControlChars.Cr & ControlChars.Cr & w記録有りリスト
                Dim wOK As Boolean = True
                If isメッセージを表示する Then
                    MsgBox(w記録有りリスト, MsgBoxStyle.Exclamation)
                    ' Holding Shift while closing the notice leaves the times as they are.
                    If My.Computer.Keyboard.ShiftKeyDown = True Then
                        MsgBox("開始・終了時間の変更は行いません。", MsgBoxStyle.Exclamation)
                        wOK = False
                    End If
                End If
                If wOK Then
                    For Each wC月間DB_データ As c月間DB_データ In wリスト
                        ' The record is looked up again for each entry. It exists because the same
                        ' day produced a match when the list was built.
                        Dim wDBサービス開始終了_記録 As cデータ_サービス開始終了記録 = Me.f_find記録から_終了かつ時間変更あり(fc.d日付関係.日付D_Int(wC月間DB_データ.サービス開始日時))
                        ' Keeps the entry's own date and replaces only the time of day with the
                        ' recorded one. The end time likewise keeps its own end date.
                        wC月間DB_データ.サービス開始日時 = CDate(fc.d日付関係.西暦YMD(wC月間DB_データ.サービス開始日時) & " " & wDBサービス開始終了_記録.時間変更_開始時間)
                        wC月間DB_データ.サービス終了日時 = CDate(fc.d日付関係.西暦YMD(wC月間DB_データ.サービス終了日時) & " " & wDBサービス開始終了_記録.時間変更_終了時間)

                        ' Appends to _記録ステータス rather than replacing it, so a status set by the
                        ' removal pass stays in front.
                        wC月間DB_データ._記録ステータス &= " " & wDBサービス開始終了_記録._p記録区分.ToString & "(" & wDBサービス開始終了_記録.時間変更_開始時間 & "-" & wDBサービス開始終了_記録.時間変更_終了時間 & ")"
                    Next
                    Return True
                End If
            End If
        End If
        Return False
    End Function

    '==========================================================================================================
    Public Sub Make初期_日割情報(ByVal i月間リスト As List(Of c月間DB_データ), ByVal i月単位情報 As c請求_月単位情報)
        ' Runs the shared per-day proration setup for each entry of the month. It passes no
        ' previous-key array and zero for both numeric arguments.
        Dim wC月間DB_データ As c月間DB_データ
        Dim w前のキーなし As String() = Nothing
        For Each wC月間DB_データ In i月間リスト
            c月間DB_データ.Make日割情報(False, Me, wC月間DB_データ, i月間リスト, w前のキーなし, i月単位情報, 0, 0)
        Next
    End Sub
    Public Sub Set利用者情報_Cash(ByVal iKey_利用者 As String, ByVal i対象年月日 As DateTime, Optional ByVal is保険証なしメッセージ表示 As Boolean = True)
        ' Loads the user from the cache, then the insurance card for each day of the month, and
        ' fills 保険証情報 and the personal fields of this object.
        Dim w利用者 As cCashRiyosya = mCashManager.Get利用者情報(iKey_利用者)
        _Assert(w利用者 IsNot Nothing AndAlso w利用者.PK_Key <> "", "請求：利用者情報の取得不可(" & iKey_利用者 & ")")
        ' A user without a key leaves this object unchanged.
        If "" = w利用者.PK_Key Then Exit Sub
        Dim wRecNo As Integer '保険証用レコード№：月末日
        Dim w保険証 As cCashHokensyo
        Dim w初め As DateTime
        Dim w終り As DateTime

        Dim w保険者コード As String = ""
        w初め = fc.d日付関係.月初(i対象年月日)
        w終り = fc.d日付関係.月末(w初め)

        w保険証 = Nothing
        Dim w更新キー As String = ""
        ' The card loop runs over day numbers 1 to the month's last day, so wRecNo also marks the
        ' final iteration.
        wRecNo = fc.d日付関係.日付D_Int(w終り)
        For wＩ As Integer = 1 To wRecNo '月のすべてのレコード分
            Dim w保険証1 As cCashHokensyo = w利用者.GetHokensyoInf(DateSerial(fc.d日付関係.西暦Y_Int(w初め), fc.d日付関係.西暦M_Int(w初め), wＩ), True, "")
            ' In trial mode with a specified care level, a new card object copies the fields of
            ' that day's card and takes the trial care level. The card object from the cache is
            ' not changed.
            If "試算" = Me.DB月単位情報_プラン.XX_状態 AndAlso "" <> Me.試算時の指定_要介護度 Then
                Dim w保険証試算 As New cCashHokensyo
                With w保険証試算
                    .HihoNo = w保険証1.HihoNo
                    .HokensyaNo = w保険証1.HokensyaNo
                    .Yokaigodo = Me.試算時の指定_要介護度
                    .HokatuJigyosyoNo = w保険証1.HokatuJigyosyoNo
                    .HokatuSemonninNo = w保険証1.HokatuSemonninNo
                    .hyojiKaisiBi = w保険証1.hyojiKaisiBi
                    .hyojiSyuryoBi = w保険証1.hyojiSyuryoBi
                    .JigyosyoNo43_Jno_1 = w保険証1.JigyosyoNo43_Jno_1
                    .JigyosyoNo43_Jno_2 = w保険証1.JigyosyoNo43_Jno_2
                    .JigyosyoNo43_Jno_3 = w保険証1.JigyosyoNo43_Jno_3
                    .JigyosyoNo43_KaisiBi_1 = w保険証1.JigyosyoNo43_KaisiBi_1
                    .JigyosyoNo43_KaisiBi_2 = w保険証1.JigyosyoNo43_KaisiBi_2
                    .JigyosyoNo43_KaisiBi_3 = w保険証1.JigyosyoNo43_KaisiBi_3
                    .JigyosyoNo43_Tanto_1 = w保険証1.JigyosyoNo43_Tanto_1
                    .JigyosyoNo43_Tanto_2 = w保険証1.JigyosyoNo43_Tanto_2
                    .JigyosyoNo43_Tanto_3 = w保険証1.JigyosyoNo43_Tanto_3

                    .kaisiBi(False) = w保険証1.kaisiBi(False)
                    .syuryoBi(False) = w保険証1.syuryoBi(False)
                    .PK_Hokensyo = w保険証1.PK_Hokensyo
                    .SinseiKubun = w保険証1.SinseiKubun
                End With
                w保険証 = w保険証試算
            Else
                w保険証 = w保険証1
            End If
            If w保険証 IsNot Nothing AndAlso w保険証.HokensyaNo <> "" Then
                ' Days whose card has neither a designated office number nor an inclusive office
                ' number are skipped completely, and 更新キー is not updated for them.
                If ("" = w保険証.SiteiJigyosyoNo43_Jno AndAlso "" = w保険証.HokatuJigyosyoNo) Then Continue For '指定事業所番号なし
                ' 保険証情報 is rebuilt only when the card's 更新キー differs from the last processed one,
                ' or on the last day. A card that stays the same all month therefore triggers two
                ' builds: the first day and the last day.
                If w保険証.更新キー <> w更新キー OrElse wRecNo = wＩ Then
                    w更新キー = w保険証.更新キー
                    Dim w指定事業所 As cCashJigyosyo = Nothing
                    Dim w本体サービス事業所No43 As String = ""
                    Dim s事業所表示 As String = ""
                    Dim wJigyosyo_43 As String = ""
                    Dim w単位数 As Integer = 0
                    Dim w単位数_46 As Integer = 0
                    Dim w事業所加算_特定事業所加算 As String = ""
                    Dim w事業所加算_表示IF As String = ""
                    Dim wサービス種類コード手入力44 As Integer = 43
                    ' The office lookup starts with service kind 43, or 46 when IsYobo is set,
                    ' then tries 73 and then 75. It stops at the first kind that returns a main
                    ' office number, and the kind it stops on also sets the unit price.
                    If w保険証.IsYobo Then wサービス種類コード手入力44 = 46
                    mCashManager.Get_サービス事業所情報_JigyosyoNo(wサービス種類コード手入力44, w保険証.SiteiJigyosyoNo43_Jno, w本体サービス事業所No43, s事業所表示, False, "", "")

                    If "" = w本体サービス事業所No43 Then
                        wサービス種類コード手入力44 = 73
                        mCashManager.Get_サービス事業所情報_JigyosyoNo(wサービス種類コード手入力44, w保険証.SiteiJigyosyoNo43_Jno, w本体サービス事業所No43, s事業所表示, False, "", "")
                        If "" = w本体サービス事業所No43 Then
                            wサービス種類コード手入力44 = 75
                            mCashManager.Get_サービス事業所情報_JigyosyoNo(wサービス種類コード手入力44, w保険証.SiteiJigyosyoNo43_Jno, w本体サービス事業所No43, s事業所表示, False, "", "")
                        End If
                    End If
                    w指定事業所 = mCashManager.Get_サービス事業所情報_PK_Key(w本体サービス事業所No43)

                    ' The unit price and office-specific additions are filled only when an office
                    ' was found. The two office additions apply only when the kind is 43.
                    If w本体サービス事業所No43 <> "" Then
                        w単位数 = c請求_基本.Get単位数単価(wサービス種類コード手入力44, w指定事業所.地域区分)
                        If 43 = wサービス種類コード手入力44 Then
                            w事業所加算_特定事業所加算 = w指定事業所.詳細_サービス計画_特定事業所加算
                            w事業所加算_表示IF = w指定事業所.詳細_サービス計画_中山間地域事業所
                        End If
                    End If

                    Dim w自社サービス種類 As String = ""
                    Dim w自社サービス種類1 As String = ""
                    Dim w自社サービス種類2 As String = ""

                    mCashManager.Get自社情報_JigyosyoNo(wサービス種類コード手入力44, w自社サービス種類, w自社サービス種類1, w自社サービス種類2, False, False, "", "")

                    Dim w保険用サービス種類 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(w保険証.HokatuJigyosyoNo)
                    ' The inclusive office's name and unit price come from the card's
                    ' HokatuJigyosyoNo. The price is taken only when that office has a service
                    ' provider key.
                    wJigyosyo_43 = w保険用サービス種類.GetKobetuMeisyo(46)
                    If "" <> w保険用サービス種類.PK_サービス事業者 Then
                        w単位数_46 = c請求_基本.Get単位数単価(46, w保険用サービス種類.地域区分)
                    End If


                    ' When the office was found under kind 73 or 75 for a IsYobo card, the
                    ' inclusive office is replaced by the main office. HokatuJigyosyoNo on the
                    ' card object is overwritten, so the detail output and Make保険証情報 receive it.
                    If 73 <= wサービス種類コード手入力44 Then
                        If w保険証.IsYobo Then
                            w保険用サービス種類 = mCashManager.Get_サービス事業所情報_PK_Key(w本体サービス事業所No43)
                            w保険証.HokatuJigyosyoNo = w保険用サービス種類.PK_サービス事業者  '明細用
                            wJigyosyo_43 = w保険用サービス種類.GetKobetuMeisyo(wサービス種類コード手入力44) '明細用
                        End If
                    End If
                    Dim wサービス種類1レベル As Integer = fc.ToInt(w保険証.Syuruibetu_ServiceSyurui_1, False)
                    Dim wサービス種類2レベル As Integer = fc.ToInt(w保険証.Syuruibetu_ServiceSyurui_2, False)
                    Dim wサービス種類3レベル As Integer = fc.ToInt(w保険証.Syuruibetu_ServiceSyurui_3, False)

                    Dim w自事業所 As Boolean = Not w保険証.IsTajigyosyo
                    Dim w管理者 As String = ""
                    Dim w特定事業所加算 As String = ""
                    Dim w中山間地域事業所 As String = ""
                    ' Own-office cards take the monthly settings 44, 48 and 49 for 請求年月_月初. If the
                    ' month has no setting for 49 or 48, the office's own value is used, and
                    ' "1.なし" is the final default. For other offices all three stay empty.
                    If w自事業所 Then
                        mCashManager.GetJissekiJisyo_Inf_支援_集中減算44_中山間事業所48_事業所加算49(請求年月_月初, 44, w管理者)
                        mCashManager.GetJissekiJisyo_Inf_支援_集中減算44_中山間事業所48_事業所加算49(請求年月_月初, 48, w中山間地域事業所)
                        mCashManager.GetJissekiJisyo_Inf_支援_集中減算44_中山間事業所48_事業所加算49(請求年月_月初, 49, w特定事業所加算)
                        If "" = w特定事業所加算 Then
                            w特定事業所加算 = w事業所加算_特定事業所加算
                            If "" = w特定事業所加算 Then w特定事業所加算 = "1.なし"
                        End If
                        If "" = w中山間地域事業所 Then
                            w中山間地域事業所 = w事業所加算_表示IF
                            If "" = w中山間地域事業所 Then w中山間地域事業所 = "1.なし"
                        End If
                        If "" = w管理者 Then w管理者 = "1.なし"
                    End If
                    Dim w給付率 As Integer = w保険証.SiteikyufuSeigen_KyufuRitu
                    ' On the user billing tab, or during the upload billing calculation, a card
                    ' whose limit category contains "償還" gets a benefit rate of -1. Elsewhere the
                    ' card's rate is kept.
                    If Run.MinorNo = en.タブシート_番号.請求_利用者請求 OrElse cTMS_請求計算.IsTMS_アップロード用の請求計算中 = True Then
                        If InStr(w保険証.SiteiKyufuSeigen_Kubun, "償還") > 0 Then
                            w給付率 = -1 'TMSアップロード用 '償還サービス
                        End If
                    End If

                    ' True and False select two different start and end dates from the card. The
                    ' first pair is passed as the care insurance period and the second as the
                    ' support medical period.
                    Dim w介護保険_開始日 As DateTime = w保険証.kaisiBi(True)
                    Dim w介護保険_終了日 As DateTime = w保険証.syuryoBi(True)
                    Dim w支援医療費_開始日 As DateTime = w保険証.kaisiBi(False)
                    Dim w支援医療費_終了日 As DateTime = w保険証.syuryoBi(False)

                    c請求_保険証情報.Make保険証情報(保険証情報,
                                   i対象年月日,
                                   w介護保険_開始日,
                                   w介護保険_終了日,
                                   w保険証.HokensyaNo,
                                   w保険証.HihoNo,
                                   w保険証.Yokaigodo,
                                   w自事業所,
                                   w保険証.SiteiJigyosyoNo43_Jno,
                                   s事業所表示,
                                   w保険証.SiteiJigyosyoNo43_Tanto,
                                   w保険証.SiteiJigyosyoNo43_KaisiBi,
                                   w単位数,
                                   w特定事業所加算,
                                   w中山間地域事業所,
                                   w管理者,
                                   w保険証.HokatuJigyosyoNo,
                                   wJigyosyo_43,
                                   w保険証.HokatuSemonninNo,
                                   w単位数_46,
                                   wサービス種類1レベル,
                                   w保険証.Syuruibetu_GendoGaku_1,
                                   wサービス種類2レベル,
                                   w保険証.Syuruibetu_GendoGaku_2,
                                   wサービス種類3レベル,
                                   w保険証.Syuruibetu_GendoGaku_3,
                                   w給付率,
                                   w保険証.SinseiKubun,
                                   Me.サービス開始年月日,
                                   Me.サービス終了年月日,
                                   w支援医療費_開始日,
                                   w支援医療費_終了日,
                                   w保険証.hyojiKaisiBi,
                                   w保険証.hyojiSyuryoBi)

                End If
                ' On the last day, a non-empty staff name on that card becomes the staff name for
                ' the service slip.
                If wRecNo = wＩ Then
                    If ("" <> w保険証.SiteiJigyosyoNo43_Tanto) Then Me.提供票実績報告用_担当者名 = w保険証.SiteiJigyosyoNo43_Tanto
                End If
            End If
        Next
        ' The expiry flag is computed again from the card at i対象年月日 itself, not from the per-day
        ' loop.
        Is保険証期限切れ = False
        w保険証 = w利用者.GetHokensyoInf(i対象年月日, False, "")
        ' Only on the planning or actual tabs does a missing card lead to the notice. There, under
        ' the debug flag, medical home-nursing insurance or a public-expense payer number
        ' suppresses it.
        If en.タブボタン_番号.予定管理 = Run.MajorNo OrElse en.タブボタン_番号.実績管理 = Run.MajorNo Then
            If w保険証 Is Nothing OrElse w保険証.HihoNo = "" Then
                Is保険証期限切れ = True
                Dim w保険医療_訪問看護があったらNo As Boolean = False
                Dim w保険情報リスト As New List(Of cデータ_利用者_医療保険_被保)
                If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
                    w保険情報リスト = w利用者.GetHokensyoInf_IryoN(i対象年月日)
                    If 0 < w保険情報リスト.Count Then
                        w保険医療_訪問看護があったらNo = True
                    Else
                        Dim w保険医療Nリスト As List(Of cデータ_利用者_医療保険_公費) = w利用者.Get医療公費_n件分リスト(i対象年月日, Date.MinValue)
                        If 0 < w保険医療Nリスト.Count Then
                            If w保険医療Nリスト(0).公費負担者番号 <> "" Then
                                w保険医療_訪問看護があったらNo = True
                            End If
                        End If
                    End If
                End If
                If w保険医療_訪問看護があったらNo Then
                Else
                    Dim w過去の保険証 As String = ""
                    ' The message shows the card that the far-future lookup date returns, as the
                    ' most recent card period, or "(なし)" when that card has no insured number.
                    w保険証 = w利用者.GetHokensyoInf(#12/31/2099#, False, "")
                    If "" = w保険証.HihoNo Then
                        w過去の保険証 = "(なし)"
                    Else
                        w過去の保険証 = "(" & 和暦YMD(w保険証.kaisiBi(False), False) & " ～ " & 和暦YMD(w保険証.syuryoBi(False), False) & ")"
                    End If
                    If is保険証なしメッセージ表示 Then
                        Dim wMsg As String = w利用者.simei & "さんの [" & fc.d日付関係.和暦YM(w初め, False) & "] の保険証が存在しません" & ControlChars.CrLf & ControlChars.CrLf _
                                    & " - 直近の保険証期間 " & w過去の保険証
                        MsgBox(wMsg)
                    End If
                End If
            End If
        End If
        ' On other tabs, a missing card sets the flag here without any message.
        If w保険証 Is Nothing OrElse w保険証.HihoNo = "" Then Is保険証期限切れ = True
        ' 作成区分 is derived from the card at i対象年月日, not from the month-end card.
        Dim wSakuseiKubun As String = Me.Set作成区分(w保険証.SiteiJigyosyoNo43_Jno, w保険証.IsYobo)
        Set利用者情報(iKey_利用者, w利用者.simei, w利用者.KanaSei & " " & w利用者.KanaMei, w利用者.birth, w利用者.seibetu, w利用者.jusyo, w利用者.Is中山間地域に居住, w初め, Me.保険証情報, wSakuseiKubun, w利用者.serviceKaisiBi, w利用者.ServiceSyuryoBi, w利用者.serviceSyuryoRiyu)
        ' The payment method is read for the billing month. The value "その他" is replaced by the
        ' free-text method.
        Me.利用者請求書_お支払い方法 = w利用者._p支払い方法(fc.d日付関係.西暦YM_Int(i対象年月日))
        If "その他" = w利用者.支払方法 Then
            Me.利用者請求書_お支払い方法 = w利用者.支払方法_その他
        End If
        Me.ケアマネージャ_氏名 = w利用者.TantosyaSimei
        Me.ケアマネージャ_専門員番号 = w利用者.TantosyaSenmoninNo
        Me.制度改正直前の短期入所利用_日数 = w利用者.制度改正直前の短期入所利用_日数
    End Sub
    ''' <summary>
    ''' Moves older per-kind discharge guidance fields into the generic first-time fields, for both
    ''' the plan and the actual month data. It runs only when the generic office field is still
    ''' empty, so running it again changes nothing.
    ''' </summary>
    Private Sub s_移行V5_0_180_退院時共同指導加算情報()

        For Each 月間 As en.プランまたは実績 In {en.プランまたは実績.プラン, en.プランまたは実績.実績}
            Dim 請求_月単位情報 As c請求_月単位情報 = Me.DB月単位情報_プラン
            Dim 月間DB_データList As List(Of c月間DB_データ) = Me.DB月間プラン_リスト
            If 月間 = en.プランまたは実績.実績 Then
                請求_月単位情報 = Me.DB月単位情報_実績
                月間DB_データList = Me.DB月間実績_リスト
            End If
            ' A missing monthly record for plan or actual is skipped.
            If 請求_月単位情報 Is Nothing Then Continue For
            If 請求_月単位情報.対象_XX_退院時共同指導加算_FK_事業所_1回目 = "" Then
                If 請求_月単位情報.対象_13_退院時共同 <> "" OrElse 請求_月単位情報.対象_63_退院時共同 <> "" Then
                    Dim 移行_サービス種類 As Integer = 13
                    Dim 移行_FK_事業所 As String = 請求_月単位情報.対象_13_退院時共同
                    Dim 移行_指導日 As DateTime = Nothing
                    ' When both the 13 and 63 fields are set, 63 wins for both the service kind
                    ' and the office.
                    If 請求_月単位情報.対象_63_退院時共同 <> "" Then
                        移行_サービス種類 = 63
                        移行_FK_事業所 = 請求_月単位情報.対象_63_退院時共同
                    End If

                    ' The guidance date is taken from the first monthly entry with the same kind
                    ' and office whose first-time date is not null. Otherwise it stays Nothing.
                    For Each c As c月間DB_データ In 月間DB_データList
                        If c.Intサービス種類 = 移行_サービス種類 AndAlso c.FK_サービス事業所 = 移行_FK_事業所 Then
                            If mAdo.isNullDate(c.対象_XX_退院時共同指導加算_指導日_1回目) = False Then
                                移行_指導日 = c.対象_XX_退院時共同指導加算_指導日_1回目
                                Exit For
                            End If
                        End If
                    Next
                    If 請求_月単位情報.対象_13_退院時共同 <> "" OrElse 請求_月単位情報.対象_63_退院時共同 <> "" Then
                        請求_月単位情報.対象_XX_退院時共同指導加算_FK_事業所_1回目 = 移行_FK_事業所
                        請求_月単位情報.対象_XX_退院時共同指導加算_サービス種類_1回目 = 移行_サービス種類
                        請求_月単位情報.対象_XX_退院時共同指導加算_摘要_指導日_1回目 = 移行_指導日
                        請求_月単位情報.対象_13_退院時共同 = ""
                        請求_月単位情報.対象_63_退院時共同 = ""
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Stores the personal and card data, fixes the billing month range and refreshes the
    ''' authorization number. It then clears schedule information, so it must run before any
    ''' schedule data is loaded for the month.
    ''' </summary>
    Public Sub Set利用者情報(ByVal iFK_利用者 As String, _
             ByVal i氏名 As String, _
             ByVal i氏名_フリガナ As String, _
             ByVal i生年月日 As DateTime, _
             ByVal i性別 As String, _
             ByVal i住所 As String, _
             ByVal i中山間地域に居住 As Boolean, _
             ByVal i請求年月日 As DateTime, _
             ByVal i保険証情報 As c請求_保険証情報, _
             ByVal i作成区分 As String, _
             ByVal iサービス開始年月日 As DateTime, _
             ByVal iサービス終了年月日 As DateTime, _
             ByVal iサービス中止理由 As String)
        With Me
            .FK_利用者 = iFK_利用者
            .氏名 = i氏名
            .氏名_フリガナ = i氏名_フリガナ
            .生年月日 = i生年月日
            .性別 = i性別
            .住所 = i住所
            .Is中山間地域に居住 = i中山間地域に居住
            .請求年月_月初 = fc.d日付関係.月初(i請求年月日)
            ' If certification starts after the first of the month, the billing start moves back
            ' from the day before certification start while each earlier day still has a care
            ' level. Example: certification starts on the 15th, days 10 to 14 have levels and day
            ' 9 is empty, so the start becomes the 10th.
            If .請求年月_月初 < i保険証情報.認定有効期間_開始 Then '申請中
                Dim i日付 As Integer = 0
                i日付 = fc.d日付関係.日付D_Int(i保険証情報.認定有効期間_開始) - 1
                Do While 1 <= i日付
                    If i保険証情報.要介護リスト(i日付) = "" Then
                        Exit Do
                    End If
                    i日付 -= 1
                Loop
                ' The loop stops on the first empty day, or on 0 if no day is empty, so adding one
                ' gives the first covered day. If day 14 is already empty, the start stays on the
                ' 15th.
                i日付 += 1
                .請求年月_月初 = DateSerial(fc.d日付関係.西暦Y_Int(.請求年月_月初), fc.d日付関係.西暦M_Int(.請求年月_月初), i日付)
            End If
            ' The month end is computed from the adjusted start, so it is still the last day of
            ' that month.
            .請求年月_月末 = fc.d日付関係.月末(.請求年月_月初)

            .保険証情報 = i保険証情報
            Me.作成区分 = i作成区分
            Me.サービス開始年月日 = iサービス開始年月日
            Me.サービス終了年月日 = iサービス終了年月日
            Me.サービス中止理由 = iサービス中止理由
            m認証.Get新認証番号(Me.認証サービス種類)
        End With
        Me.Clearスケジュール情報()

    End Sub

End Class
