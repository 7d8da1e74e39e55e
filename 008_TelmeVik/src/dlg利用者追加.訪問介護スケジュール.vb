' Generates home-care (訪問介護) test data: for every combination of the variation labels it creates a
' recipient with insured-person details, one monthly plan record and a set of weekly schedule
' rows. create11_訪問介護スケジュール drives the nested loops. Each schedule key is a base entry such as
' 身３生１ with the combination's "・"-joined labels appended. That key goes first to find訪問介護サービスコード
' for the service code and name, then to set訪問介護_週間スケジュールの開始時間_終了時間 for start and end times.
' test11コード runs the same key expansion without labels and only prints the lookups.
Option Strict Off
Option Explicit On
Partial Public Class dlg利用者追加
    Inherits Form

    'debug用test関数　サービスコードその他を知るために使う
    Private Function test11コード(ByVal adoObj As cAdo, ByVal week As c週間DB_データ) As Boolean

        ' All lookups here use the fixed year-month 201403.
        Dim i年月 As Integer = 201403
        Dim i生未設定対応セットリスト() As String = New String() {"身０,身１,身２,身３,身４,身５,身６,身７,身８,身９", _
                                                                 "身１生１", _
                                                                 "身１生２", _
                                                                 "身１生３", _
                                                                 "生２,生３", _
                                                                 "通院等乗降介助"}
        For Each key As String In i生未設定対応セットリスト
            Dim serviceKeys() As String = Split(key, ",")
            ' Entries starting with 身 are expanded across 身０..身９ taken from the first entry; a
            ' combined entry such as 身１生１ differs from 身０, so the range starts at index 1 and
            ' yields 身１生１ through 身９生１.
            If Mid(key, 1, 1) = "身" Then
                Dim 身体生活keys() As String = Split(i生未設定対応セットリスト(0), ",")
                Dim idx身 As Integer = 0
                If serviceKeys(0) <> 身体生活keys(0) Then idx身 = 1
                For i身 As Integer = idx身 To 身体生活keys.Length - 1
                    Dim key身 As String = serviceKeys(0)
                    If 0 < InStr(serviceKeys(0), "生") Then
                        ' Keeps the key from 生 onward and puts the current 身 step in front: for
                        ' 身１生２ InStr returns 3, Mid from position 3 gives 生２, and step 身４ yields
                        ' 身４生２.
                        key身 = 身体生活keys(i身) & Mid(key身, 1 + InStr(key身, "生") - 1)
                    Else
                        key身 = 身体生活keys(i身)
                    End If
                    Dim sサービスコード As String = ""
                    Dim sサービス名 As String = ""
                    find訪問介護サービスコード(i年月, key身, sサービスコード, sサービス名)
                    Debug.Print(">>> " & key身 & " >>>> " & sサービスコード & ":" & sサービス名)
                Next
                ' The 身 entry is fully handled, so the plain comma split below is skipped for it.
                Continue For
            End If

            ' Remaining entries are looked up item by item: 生２ then 生３, and 通院等乗降介助 alone.
            For Each st As String In Split(key, ",")
                Dim sCode2 As String = ""
                Dim sName2 As String = ""
                find訪問介護サービスコード(i年月, st, sCode2, sName2)
                Debug.Print(">>> " & st & " >>>> " & sCode2 & ":" & sName2)
            Next
        Next
        ' Returns True whatever the lookups found.
        Return True


    End Function
    '****************************************************************************************
    '訪問介護・週間スケジュールにタイムスケジュール一括入力機能追加
    '  方針: 身体・生活・通院等乗降介助を判定(生２人、生３人の人数も取得する)、
    '        開始・終了時刻が決まれば、サービスコード、サービス名を取得する
    '****************************************************************************************
    Private Sub set訪問介護_週間スケジュールの開始時間_終了時間(ByVal iKey As String, ByRef o開始時間 As Date, ByRef o終了時間 As Date)

        ' Each entry holds a key prefix, a base start time and base minutes; for example, 身１生２
        ' matches 身１ and starts with 08:30 and 25 minutes before the 生 extension.
        Dim timeKyugoo() As String = New String() {"身０,08:00,15", _
                                                   "身１,08:30,25", _
                                                   "身２,09:00,55", _
                                                   "身３,09:30,85", _
                                                   "身４,10:00,115", _
                                                   "身５,10:30,145", _
                                                   "身６,11:00,175", _
                                                   "身７,11:30,205", _
                                                   "身８,12:00,235", _
                                                   "身９,12:30,265", _
                                                   "生２,09:00,40", _
                                                   "生３,09:30,65", _
                                                   "通院等乗降介助,08:00,0"}

        Dim iAppend As Integer = 0
        For Each k As String In timeKyugoo
            Dim time() As String = Split(k, ",")
            Dim t生 As Integer
            ' Compares only the first Len(time(0)) characters, so labels appended to the key do
            ' not affect the match, and the first matching entry in table order wins.
            If time(0) = Mid(iKey, 1, Len(time(0))) Then 'timeKyugooに一覧記載されていることはチェックする
                ' The fixed date 2099-01-01 only carries the time of day; the shifts below can
                ' move it into the previous or next day.
                o開始時間 = CDate("2099-01-01" & " " & time(1))
                ' 深 moves the slot six hours earlier (身０ 08:00 becomes 02:00) and 夜 ten hours
                ' later (身９ 12:30 becomes 22:30); the checks look for the ・ form that labels take
                ' once joined to the key.
                If 0 < InStr(iKey, "・深") Then
                    o開始時間 = DateAdd(DateInterval.Hour, -6, o開始時間)
                ElseIf 0 < InStr(iKey, "・夜") Then
                    t生 = ToInt(Mid(k, 4, 2), False)
                    o開始時間 = DateAdd(DateInterval.Hour, 10, o開始時間)
                End If
                '時刻から時間(分)を求める
                If 0 = ToInt(time(2), False) Then
                    o終了時間 = o開始時間
                    Return
                Else
                    iAppend = ToInt(time(2), False)
                    '生活２人、３人がいたら、時間を延長
                    If iKey Like "身*生*" Then
                        If 0 < InStr(iKey, "生１") Then
                            iAppend += 40
                        ElseIf 0 < InStr(iKey, "生２") Then
                            iAppend += 65
                        ElseIf 0 < InStr(iKey, "生３") Then
                            iAppend += 90
                        End If
                    End If
                    ' Example: 身３生２・夜 starts at 09:30 + 10 h = 19:30, runs 85 + 65 = 150 minutes
                    ' and ends at 22:00.
                    o終了時間 = DateAdd(DateInterval.Minute, iAppend, o開始時間)
                    Return
                End If
            End If
        Next
        ' Reached only when no prefix matches; both outputs then keep the values the caller passed
        ' in.
        _Assert(False, "時間が算出できない " & iKey)
        Return

    End Sub
    Private Sub create11_訪問介護スケジュール(ByVal adoObj As cAdo, ByVal i作成年月 As Integer, ByVal i事業所情報List() As cデータ_登録_事業所, ByRef io利用者連続登録時の基数 As Integer, ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo, ByVal i姓 As String, ByVal i姓_カナ As String, ByVal dlg As d請求計算_進行状況)
        ' Added to the by-reference base before each insured-person record, so each recipient gets
        ' the previous value plus 13 and the caller sees the final total.
        Dim i開始時間時間分 As Integer = 13
        '変化バリエーション---------------------------------------------------------
        Dim sEXISTS身生() As String = New String() {"", "２級"} 'サービスコード取得用
        Dim sEXISTS身() As String = New String() {"", "同"}
        Dim sEXISTS生() As String = New String() {"", "２人"}
        Dim sEXISTS時間() As String = New String() {"", "夜", "深"}
        Dim sEXISTS生2() As String = New String() {"", "Ⅰ", "Ⅱ", "Ⅲ"}

        Dim sEXISTS身生_責() As String = New String() {"", "責"}
        Dim sEXISTS身_同() As String = New String() {"", "同"}
        Dim sEXISTS生_２() As String = New String() {"", "２"}
        Dim sEXISTS時間_時間() As String = New String() {"", "夜", "深"}
        Dim sEXISTS生2_Ⅰ() As String = New String() {"", "Ⅰ", "Ⅱ", "Ⅲ"}

        If dlg IsNot Nothing Then  '画面構造 ちょっと変えればＯＫ
            dlg.pbar進行状況.Value = 0
            ' 2×2×2×3×4 = 96 combinations; the 12 that pair Ⅰ with ２級 are skipped later, so the
            ' bar normally stops at 84 of 96.
            dlg.Total利用者数 = sEXISTS身生.Length * sEXISTS身.Length * sEXISTS生.Length * sEXISTS時間.Length * sEXISTS生2.Length
            dlg.pbar進行状況.Maximum = dlg.Total利用者数
        End If

        Dim サービス種類 As Integer = 11
        ' This formatted service-type name is stored on every weekly row and shown in the progress
        ' message.
        Dim sサービス種類 As String = c請求_基本.Getサービス種類名称(サービス種類, en.Getサービス種類名称_オプション.番号つき)
        Dim i利用者連番 As Integer = 0
        Dim for身生 As New cFor(Of String)(sEXISTS身生, cFor(Of String).en処理順.先頭から)
        For Each s身生 As String In for身生
            Dim for身 As New cFor(Of String)(sEXISTS身, cFor(Of String).en処理順.先頭から)
            For Each s身 As String In for身
                Dim for生 As New cFor(Of String)(sEXISTS生, cFor(Of String).en処理順.先頭から)
                For Each s生 As String In for生
                    Dim for時間 As New cFor(Of String)(sEXISTS時間, cFor(Of String).en処理順.先頭から)
                    For Each s時間 As String In for時間
                        Dim for生2 As New cFor(Of String)(sEXISTS生2, cFor(Of String).en処理順.先頭から)
                        For Each s生2 As String In for生2
                            ' Ⅰ is combined only with an empty ２級 label; those pairs are skipped
                            ' before anything is created.
                            If "Ⅰ" = s生2 AndAlso "" <> s身生 Then Continue For
                            '2-2)  利用者作成
                            Dim s姓 As String = ""
                            Dim s名 As String = ""
                            Dim sカナ As String = ""
                            ' The kana encodes every loop index, so each combination gets distinct
                            ' furigana: indices 生2=2, 時間=1, 身=0, 身生=1, 生=1 give ﾄ2ｼﾞ1ﾄﾞｳ021ﾆ1.
                            sカナ &= "ﾄ" & for生2._pInt処理中Index
                            sカナ &= "ｼﾞ" & for時間._pInt処理中Index
                            sカナ &= "ﾄﾞｳ" & for身._pInt処理中Index
                            sカナ &= "2" & for身生._pInt処理中Index
                            sカナ &= "ﾆ" & for生._pInt処理中Index
                            ' Example: ２級, ２人, 夜 and Ⅱ give the given name 責２夜Ⅱ and the key suffix
                            ' ・２級・２人・夜・Ⅱ; with all labels empty the name becomes 無.
                            If "" <> s身生 Then
                                s名 &= sEXISTS身生_責(for身生._pInt処理中Index)
                                s姓 &= "・" & s身生
                            End If
                            If "" <> s身 Then
                                s名 &= sEXISTS身_同(for身._pInt処理中Index)
                                s姓 &= "・" & s身
                            End If
                            If "" <> s生 Then
                                s名 &= sEXISTS生_２(for生._pInt処理中Index)
                                s姓 &= "・" & s生
                            End If
                            If "" <> s時間 Then
                                s名 &= sEXISTS時間_時間(for時間._pInt処理中Index)
                                s姓 &= "・" & s時間
                            End If
                            If "" <> s生2 Then
                                s名 &= sEXISTS生2_Ⅰ(for生2._pInt処理中Index)
                                s姓 &= "・" & s生2
                            End If
                            If "" = s名 Then s名 = "無"
                            '1)　利用者作成-----------------------------------------------------------------------------
                            Dim cli利用者 As cデータ_利用者_基本 = Nothing
                            ' The name must be new; an existing recipient with the same name raises
                            ' an assert and the combination is skipped.
                            If find利用者By氏名(i姓, s名) Is Nothing Then
                                cli利用者 = New cデータ_利用者_基本
                                With cli利用者
                                    .姓 = i姓
                                    .名 = s名
                                    .姓_ﾌﾘｶﾞﾅ = i姓_カナ
                                    .名_ﾌﾘｶﾞﾅ = sカナ
                                    .性別 = "女性"
                                    .生年月日 = CDate("昭和5年5月1日")
                                    .担当者コード_利用者 = mデータ_職員.SyokuinCode
                                    .サービス開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), -1)
                                End With
                                s_create利用者基本情報(adoObj, cli利用者)
                                ' The base is advanced before the insured-person record is
                                ' created, so the first recipient already uses the incoming value
                                ' plus 13.
                                io利用者連続登録時の基数 += i開始時間時間分
                                s_create被保険者証情報(adoObj, cli利用者.PK_利用者, False, "要介護１", i居宅介護支援事業所キャッシュ, False, False, io利用者連続登録時の基数, False, False)

                                ' Overwritten on every new recipient, so after the loops it holds
                                ' the last one created.
                                mFK_利用者_新規追加後 = cli利用者.PK_利用者
                                If dlg IsNot Nothing Then
                                    With dlg
                                        ' An overflow only asserts and leaves the value unchanged,
                                        ' so Value never exceeds Maximum.
                                        If .pbar進行状況.Value + 1 > .pbar進行状況.Maximum Then
                                            _Assert(False, "利用者カウンタ オーバー？")
                                        Else
                                            .pbar進行状況.Value += 1 'カウントが合ってまっせ
                                        End If
                                        .Refresh()
                                        .lblMsg.Text = sサービス種類 & "　" & cli利用者.姓 & " " & cli利用者.名 & " を作成中..."
                                        .lblMsg.Refresh()
                                        ' Lets the message loop run so the bar and label repaint
                                        ' during the long generation.
                                        _DoEvents()
                                    End With
                                End If
                            Else
                                _Assert(False, "同一利用者が存在 - " & i姓 & " " & s名)
                                ' Moves on to the next Ⅰ/Ⅱ/Ⅲ value; nothing else is written for
                                ' this combination.
                                Continue For
                            End If

#Region "T_予定管理_月単位情報"
                            ' The plan key is the recipient PK, the year-month and suffix 0, e.g.
                            ' PK_201403_0; the weekly rows reference it through FK_プラン_メイン.
                            Dim cli月単位情報 As New c請求_月単位情報(cli利用者.PK_利用者, i作成年月)
                            'cli月単位情報をセット
                            With cli月単位情報
                                .PK_XXメイン = cli利用者.PK_利用者 & "_" & i作成年月 & "_0"
                                .XX_状態 = "暫定"
                                .ケアプラン_担当者コード = mデータ_職員.SyokuinCode
                                .ケアプラン_担当者名 = mデータ_職員.氏名
                                .ケアプラン_専門員番号 = mデータ_職員.SenmonCode
                                For Each ado月単位 As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
                                    ado月単位.Append()
                                    .SaveData_Ado(adoObj, en.プランまたは実績.プラン)
                                Next
                            End With
#End Region

                            '週間データによってサービス内容の固定観念を外すために、週間DB構造が必要
                            '   週間DB構造はシフトに使用するべし
                            Dim sc週間スケジュール() As String = _
                                New String() {"身０,身１,身２,身３,身４,身５,身６,身７,身８,身９", _
                                              "身１生１", _
                                              "身１生２", _
                                              "身１生３", _
                                              "生２,生３", _
                                              "通院等乗降介助"}
                            ' One week object per recipient acts as a template: its fields are
                            ' overwritten for each slot and a clone is saved, so every row
                            ' captures the values current at that moment.
                            Dim week As New c週間DB_データ
                            With week
                                ._対象年月 = i作成年月
                                .更新キー = Guid.NewGuid.ToString
                                ' The counter runs across all recipients in this call, so the
                                ' four-digit suffix of PK_プラン_居宅週間 is 0001 for the first
                                ' recipient, 0002 for the next, and so on.
                                i利用者連番 += 1
                                .FK_利用者 = cli利用者.PK_利用者
                                .FK_プラン_メイン = cli月単位情報.PK_XXメイン
                                .PK_プラン_居宅週間 = .FK_プラン_メイン & "_" & Format(i利用者連番, "0000")
                                .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者
                                .対象_XX_介護職員処遇改善加算 = i事業所情報List(0).詳細_訪問介護_介護職員処遇改善加算
                                .対象_サービス種類 = sサービス種類
                                For Each ado週間 As cAdo In New SelectAppend("T_予定管理_居宅週間", adoObj)
                                    Dim s月火水木金土日 As String = "月火水木金土日"
                                    ' Entry index i picks the weekday: the 身 series goes on
                                    ' Monday, 身１生１ on Tuesday, 身１生２ on Wednesday, 身１生３ on
                                    ' Thursday, 生２ and 生３ on Friday, and 通院等乗降介助 on Saturday;
                                    ' Sunday gets no rows.
                                    For i As Integer = 0 To sc週間スケジュール.Length - 1
                                        ' Transport-assist rows are left out for ２人 combinations.
                                        If "通院" = Mid(sc週間スケジュール(i), 1, 2) _
                                        AndAlso "" <> s生 Then
                                            Continue For
                                        End If
                                        '身体生活コードによごれ：通常、生活で1人２人はないのに「生活+生活２人」という特殊ケース
                                        '   訪問介護ではもう一度「生活２人」いて、
                                        '   「生活＋生活２人＋体２人」も必要かもしれない
                                        Dim steps() As String = Split(sc週間スケジュール(i), ",")
                                        If "身" = Mid(sc週間スケジュール(i), 1, 1) Then
                                            Dim 身体生活steps() As String = Split(sc週間スケジュール(0), ",")
                                            Dim i身 As Integer = 0
                                            ' Same expansion as in test11コード: 身０..身９ for the first
                                            ' entry, 身１生n..身９生n for the combined ones, which gives
                                            ' 10 Monday rows and 9 rows on each of Tuesday to
                                            ' Thursday.
                                            If steps(0) <> 身体生活steps(0) Then i身 = 1
                                            For ii身 As Integer = i身 To 身体生活steps.Length - 1
                                                Dim key身 As String = steps(0)
                                                If 0 < InStr(key身, "生") Then
                                                    key身 = 身体生活steps(ii身) & Mid(key身, 1 + InStr(key身, "生") - 1)
                                                Else
                                                    key身 = 身体生活steps(ii身)
                                                End If
                                                Dim sCode2 As String = ""
                                                Dim sName2 As String = ""
                                                ' The labels are appended before the lookup and the
                                                ' time calculation, e.g. 身４生２・同・深.
                                                key身 &= s姓
                                                find訪問介護サービスコード(i作成年月, key身, sCode2, sName2)
                                                .対象_サービスコード = sCode2
                                                .対象_サービスコード名称 = sName2
                                                .対象_11_介護内容区分 = "1.身体・生活"
                                                .対象_曜日 = Mid(s月火水木金土日, i + 1, 1) & "曜日"
                                                ' Start and end are written straight into the week
                                                ' object's fields by reference, so the clone below
                                                ' carries them.
                                                set訪問介護_週間スケジュールの開始時間_終了時間(key身, .サービス開始日時, .サービス終了日時)
                                                Dim new週間 As New c週間DB_データ
                                                new週間.Clone(week) '新規スケジュールの作成
                                                ado週間.Append()
                                                ' Each slot becomes its own appended row, filled
                                                ' from the clone and then updated.
                                                new週間.SaveData_Ado(ado週間)
                                                ado週間.Update()
                                            Next
                                        Else
                                            ' Non-身 entries give two Friday rows for 生２ and 生３,
                                            ' and one Saturday row for 通院等乗降介助.
                                            For Each ss As String In steps
                                                Dim sCode2 As String = ""
                                                Dim sName2 As String = ""
                                                ss &= s姓
                                                find訪問介護サービスコード(i作成年月, ss, sCode2, sName2)
                                                .対象_サービスコード = sCode2
                                                .対象_サービスコード名称 = sName2
                                                ' Only 通院 rows set the class here; 生 rows keep the
                                                ' value last written to the shared week object,
                                                ' which is 1.身体・生活 from the Thursday rows.
                                                If "通院" = Mid(sc週間スケジュール(i), 1, 2) Then
                                                    .対象_11_介護内容区分 = "2.通院乗降"
                                                End If
                                                .対象_曜日 = Mid(s月火水木金土日, i + 1, 1) & "曜日"
                                                set訪問介護_週間スケジュールの開始時間_終了時間(ss, .サービス開始日時, .サービス終了日時)
                                                Dim new週間 As New c週間DB_データ
                                                new週間.Clone(week) '新規スケジュールの作成
                                                ado週間.Append()
                                                new週間.SaveData_Ado(ado週間)
                                                ado週間.Update()
                                            Next
                                        End If
                                    Next
                                Next
                            End With
                        Next
                    Next
                Next
            Next
        Next
    End Sub

End Class
