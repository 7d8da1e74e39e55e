' Creates batches of users with one-day short-stay schedules for the month given by i作成年月. There
' is one batch method for service kind 27, one for 28, and one for 38 or 39. Each method walks
' every combination of its suffix arrays and turns each combination into a given name. If no user
' with that surname and given name exists, it writes a basic user record, an insurance card, a
' monthly header and one schedule row, in that order. The ByRef base counter is shared with the
' caller across calls. set指定日を23時59分59秒付きにする supplies the end-of-day end time for every schedule
' row.
Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds 10 users, one for each of the five care levels with and without the "人欠" variant.
    ''' Each created user gets a monthly header keyed user_month_0 and a schedule row whose code
    ''' name is looked up from the service-code table for the creation month.
    ''' </summary>
    Private Sub create27_特定施設ショートスケジュール( _
            ByVal adoObj As cAdo, _
            ByVal i作成年月 As Integer, _
            ByVal i事業所情報List() As cデータ_登録_事業所, _
            ByRef io利用者連続登録時の基数 As Integer, _
            ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo, _
            ByVal i姓 As String, _
            ByVal i姓_カナ As String, _
            ByVal dlg As d請求計算_進行状況)

        ' Added to the ByRef base once per created user, before the insurance card is written, so
        ' with a base of 0 the first user receives 13 and the tenth 130; skipped duplicates do not
        ' advance it.
        Const モジュロ As Integer = 13

        ' Each suffix array is paired by position with a name array below, and the "" entry stands
        ' for the plain variant with no suffix.
        Dim strs要介護度() As String = New String() {"１", "２", "３", "４", "５"}
        Dim strsリハ時() As String = New String() {"", "人欠"}
        Dim strs氏名要介護度() As String = New String() {"１", "２", "３", "４", "５"}
        Dim strs氏名リハ時() As String = New String() {"", "欠"}

        If Not dlg Is Nothing Then
            dlg.pbar進行状況.Value = 0
            ' The expected user count is 5 × 2 = 10, so the progress bar reaches its maximum
            ' exactly when every combination is created.
            dlg.Total利用者数 = strs要介護度.Length * strsリハ時.Length
            dlg.pbar進行状況.Maximum = dlg.Total利用者数
        End If

        Dim SERVICECODE As Integer = 27
        ' The numbered form of the kind name is used both on the progress label and, through
        ' fc.ToInt, as the kind argument of the service-code lookup.
        Dim サービス種類 As String = c請求_基本.Getサービス種類名称(SERVICECODE, en.Getサービス種類名称_オプション.番号つき)

        ' 連番 is never changed here, so every schedule key ends in "_0000"; keys differ only
        ' through the user key in front.
        Dim 連番 As Integer = 0

        ' The enumerator's _pInt処理中Index indexes plain VB arrays, so it is the 0-based position of
        ' the current item and keeps the suffix and name arrays aligned.
        Dim ick要介護度 As New cFor(Of String)(strs要介護度, cFor(Of String).en処理順.先頭から)
        For Each iStrAge As String In ick要介護度
            Dim ickリハ時 As New cFor(Of String)(strsリハ時, cFor(Of String).en処理順.先頭から)
            For Each i短期入所時 As String In ickリハ時

                ' For care level "２" with "人欠", both indexes are 1, so the furigana becomes
                ' "ｹﾞﾝ1ｶ1" and the name "２" then "２欠".
                Dim 氏名 As String = ""
                Dim フリカナ As String = ""
                フリカナ &= "ｹﾞﾝ" & ickリハ時._pInt処理中Index
                フリカナ &= "ｶ" & ick要介護度._pInt処理中Index

                氏名 &= strs氏名要介護度(ick要介護度._pInt処理中Index)
                ' The plain variant adds nothing, so its given name is the bare digit.
                If "" <> i短期入所時 Then
                    氏名 &= strs氏名リハ時(ickリハ時._pInt処理中Index)
                End If

                Dim d利用者 As cデータ_利用者_基本 = Nothing

                ' An existing user with the same name stops the whole combination: nothing is
                ' written, and neither the counter nor the progress bar moves.
                If find利用者By氏名(i姓, 氏名) Is Nothing Then

                    d利用者 = New cデータ_利用者_基本
                    With d利用者
                        .姓 = i姓
                        .名 = 氏名
                        .姓_ﾌﾘｶﾞﾅ = i姓_カナ
                        .名_ﾌﾘｶﾞﾅ = フリカナ
                        .性別 = "女性"
                        ' CDate parses this era-style string using the current culture.
                        .生年月日 = CDate("昭和5年6月1日")
                        .担当者コード_利用者 = mデータ_職員.SyokuinCode
                        ' Service start is the first day of the month before the creation month,
                        ' so an April creation month gives March 1.
                        .サービス開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), -1)
                    End With

                    ' PK_利用者 is read right after this call for the insurance card and for every
                    ' key built below.
                    s_create利用者基本情報(adoObj, d利用者)

                    io利用者連続登録時の基数 += モジュロ
                    ' 被保険者証 要介護度
                    s_create被保険者証情報(adoObj, d利用者.PK_利用者, False, "要介護" & iStrAge _
                            , i居宅介護支援事業所キャッシュ _
                            , False, False _
                            , io利用者連続登録時の基数, False, False)

                    ' Holds the most recently created user after the loops end.
                    mFK_利用者_新規追加後 = d利用者.PK_利用者
                    If Not dlg Is Nothing Then
                        With dlg
                            ' A ProgressBar throws if Value exceeds Maximum, so the increment is
                            ' guarded and an overflow only raises the assertion.
                            If .pbar進行状況.Value + 1 > .pbar進行状況.Maximum Then
                                fc._Assert(False, "利用者カウンタ オーバー？")
                            Else
                                .pbar進行状況.Value += 1
                            End If
                            .Refresh()
                            .lblMsg.Text = サービス種類 & "　" & d利用者.姓 & " " & d利用者.名 & " を作成中..."
                            .lblMsg.Refresh()
                            fc._DoEvents()
                        End With
                    End If

                Else
                    ' Continue For is needed because d利用者 is still Nothing on this path and every
                    ' step below dereferences it.
                    fc._Assert(False, "同一利用者が存在 - " & i姓 & " " & 氏名)
                    Continue For
                End If

                ' The header key user_month_0 is rebuilt identically as FK_XXメイン of the schedule
                ' row, so the two strings must stay in step.
                With New c請求_月単位情報(d利用者.PK_利用者, i作成年月)
                    .PK_XXメイン = d利用者.PK_利用者 & "_" & i作成年月 & "_0"
                    .XX_状態 = "暫定"
                    .ケアプラン_担当者コード = mデータ_職員.SyokuinCode
                    .ケアプラン_担当者名 = mデータ_職員.氏名
                    .ケアプラン_専門員番号 = mデータ_職員.SenmonCode

                    For Each cAdoRow As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
                        cAdoRow.Append()
                        .SaveData_Ado(adoObj, en.プランまたは実績.プラン)
                    Next

                End With

                With New c月間DB_データ
                    ' A fresh GUID is written as the update key for each row.
                    .更新キー = Guid.NewGuid().ToString()
                    .FK_XXメイン = d利用者.PK_利用者 & "_" & i作成年月 & "_0"
                    .PK_XX居宅月間 = .FK_XXメイン & "_" & Format(連番, "0000")
                    .FK_利用者 = d利用者.PK_利用者
                    ' Always uses the first office, so the list must hold at least one entry.
                    .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者
                    ' The night-nursing addition is always set to the "なし" value.
                    .対象_27_夜間看護体制加算 = cVal._1なし()
                    .対象_XX_介護職員処遇改善加算 = i事業所情報List(0).詳細_短期特定施設_介護職員処遇改善加算
                    .対象_サービス種類 = サービス種類

                    ' The plain variant is booked on day 1 and the "人欠" variant on day 1 + 5 = 6.
                    ' Start and end share the same day, so each stay covers one day.
                    Dim ディメンションA開始 As Integer = 1
                    Dim ディメンションA終了 As Integer = 1
                    Dim モジュロA As Integer = 5
                    If "" <> i短期入所時 Then
                        ディメンションA開始 += モジュロA
                        ディメンションA終了 += モジュロA
                    End If

                    .サービス開始日時 = fc.d日付関係.西暦YM_Int2Date日指定(i作成年月, ディメンションA開始)
                    ' The end time is moved to 23:59:59 of the end day so the row spans that whole
                    ' day.
                    .サービス終了日時 = set指定日を23時59分59秒付きにする(fc.d日付関係.西暦YM_Int2Date日指定(i作成年月, ディメンションA終了))

                    ' For example, this yields "短期特定施設生活介護２・人欠", which must match a code name for
                    ' the month exactly.
                    .対象_サービスコード名称 = "短期特定施設生活介護" & iStrAge
                    If "" <> i短期入所時 Then
                        .対象_サービスコード名称 &= "・" & i短期入所時
                    End If

                    .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), fc.ToInt(.対象_サービス種類, False), .対象_サービスコード名称)
                    ' A failed lookup only asserts; the row is still saved with an empty service
                    ' code.
                    If "" = .対象_サービスコード Then
                        fc._Assert(False, .対象_サービス種類 & "　" & "サービスコード取得不可 - " & .対象_サービスコード名称)
                    End If

                    ' Each schedule row is appended, filled by SaveData_Ado and written with
                    ' Update inside the enumeration.
                    For Each cAdoRow As cAdo In New SelectAppend("T_予定管理_居宅月間", adoObj)
                        cAdoRow.Append()
                        .SaveData_Ado(cAdoRow, en.プランまたは実績.プラン)
                        cAdoRow.Update()
                    Next

                End With

            Next
        Next

    End Sub

    ''' <summary>
    ''' Same flow and 10-user count as the kind 27 method, but the addition value is read from a
    ''' different office field and the code names use a different prefix.
    ''' </summary>
    Private Sub create28_地域特定施設ショートスケジュール( _
            ByVal adoObj As cAdo, _
            ByVal i作成年月 As Integer, _
            ByVal i事業所情報List() As cデータ_登録_事業所, _
            ByRef io利用者連続登録時の基数 As Integer, _
            ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo, _
            ByVal i姓 As String, _
            ByVal i姓_カナ As String, _
            ByVal dlg As d請求計算_進行状況)

        ' Added to the ByRef base per created user, so the counter continues from whatever the
        ' previous batch left.
        Const モジュロ As Integer = 13

        Dim strs要介護度() As String = New String() {"１", "２", "３", "４", "５"}
        Dim strsリハ時() As String = New String() {"", "人欠"}
        Dim strs氏名要介護度() As String = New String() {"１", "２", "３", "４", "５"}
        Dim strs氏名リハ時() As String = New String() {"", "欠"}

        If Not dlg Is Nothing Then
            dlg.pbar進行状況.Value = 0
            dlg.Total利用者数 = strs要介護度.Length * strsリハ時.Length
            dlg.pbar進行状況.Maximum = dlg.Total利用者数
        End If

        Dim SERVICECODE As Integer = 28
        Dim サービス種類 As String = c請求_基本.Getサービス種類名称(SERVICECODE, en.Getサービス種類名称_オプション.番号つき)

        Dim 連番 As Integer = 0

        Dim ick要介護度 As New cFor(Of String)(strs要介護度, cFor(Of String).en処理順.先頭から)
        For Each iStrAge As String In ick要介護度
            Dim ickリハ時 As New cFor(Of String)(strsリハ時, cFor(Of String).en処理順.先頭から)
            For Each i短期入所時 As String In ickリハ時

                Dim 氏名 As String = ""
                Dim フリカナ As String = ""
                フリカナ &= "ｹﾞﾝ" & ickリハ時._pInt処理中Index
                フリカナ &= "ｶ" & ick要介護度._pInt処理中Index

                氏名 &= strs氏名要介護度(ick要介護度._pInt処理中Index)
                If "" <> i短期入所時 Then
                    氏名 &= strs氏名リハ時(ickリハ時._pInt処理中Index)
                End If

                Dim d利用者 As cデータ_利用者_基本 = Nothing

                ' A name already present, for example from an earlier run with the same surname,
                ' skips the combination with an assertion.
                If find利用者By氏名(i姓, 氏名) Is Nothing Then

                    d利用者 = New cデータ_利用者_基本
                    With d利用者
                        .姓 = i姓
                        .名 = 氏名
                        .姓_ﾌﾘｶﾞﾅ = i姓_カナ
                        .名_ﾌﾘｶﾞﾅ = フリカナ
                        .性別 = "女性"
                        .生年月日 = CDate("昭和5年6月1日")
                        .担当者コード_利用者 = mデータ_職員.SyokuinCode
                        .サービス開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), -1)
                    End With

                    s_create利用者基本情報(adoObj, d利用者)

                    io利用者連続登録時の基数 += モジュロ
                    ' 被保険者証 要介護度
                    s_create被保険者証情報(adoObj, d利用者.PK_利用者, False, "要介護" & iStrAge _
                            , i居宅介護支援事業所キャッシュ _
                            , False, False _
                            , io利用者連続登録時の基数, False, False)

                    mFK_利用者_新規追加後 = d利用者.PK_利用者
                    If Not dlg Is Nothing Then
                        With dlg
                            If .pbar進行状況.Value + 1 > .pbar進行状況.Maximum Then
                                fc._Assert(False, "利用者カウンタ オーバー？")
                            Else
                                .pbar進行状況.Value += 1
                            End If
                            .Refresh()
                            .lblMsg.Text = サービス種類 & "　" & d利用者.姓 & " " & d利用者.名 & " を作成中..."
                            .lblMsg.Refresh()
                            fc._DoEvents()
                        End With
                    End If

                Else
                    fc._Assert(False, "同一利用者が存在 - " & i姓 & " " & 氏名)
                    Continue For
                End If

                With New c請求_月単位情報(d利用者.PK_利用者, i作成年月)
                    .PK_XXメイン = d利用者.PK_利用者 & "_" & i作成年月 & "_0"
                    .XX_状態 = "暫定"
                    .ケアプラン_担当者コード = mデータ_職員.SyokuinCode
                    .ケアプラン_担当者名 = mデータ_職員.氏名
                    .ケアプラン_専門員番号 = mデータ_職員.SenmonCode

                    For Each cAdoRow As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
                        cAdoRow.Append()
                        .SaveData_Ado(adoObj, en.プランまたは実績.プラン)
                    Next

                End With

                With New c月間DB_データ
                    .更新キー = Guid.NewGuid().ToString()
                    .FK_XXメイン = d利用者.PK_利用者 & "_" & i作成年月 & "_0"
                    .PK_XX居宅月間 = .FK_XXメイン & "_" & Format(連番, "0000")
                    .FK_利用者 = d利用者.PK_利用者
                    ' Uses only the first office in the list.
                    .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者
                    .対象_27_夜間看護体制加算 = cVal._1なし()
                    ' This office field differs from the kind 27 method.
                    .対象_XX_介護職員処遇改善加算 = i事業所情報List(0).詳細_短期地域密着型特定施設_介護職員処遇改善加算
                    .対象_サービス種類 = サービス種類

                    Dim ディメンションA開始 As Integer = 1
                    Dim ディメンションA終了 As Integer = 1
                    Dim モジュロA As Integer = 5
                    ' Shifts the "人欠" variant from day 1 to day 6.
                    If "" <> i短期入所時 Then
                        ディメンションA開始 += モジュロA
                        ディメンションA終了 += モジュロA
                    End If

                    .サービス開始日時 = fc.d日付関係.西暦YM_Int2Date日指定(i作成年月, ディメンションA開始)
                    .サービス終了日時 = set指定日を23時59分59秒付きにする(fc.d日付関係.西暦YM_Int2Date日指定(i作成年月, ディメンションA終了))

                    ' Example result: "短期地域特定施設生活介護３" for the plain variant of level "３".
                    .対象_サービスコード名称 = "短期地域特定施設生活介護" & iStrAge
                    If "" <> i短期入所時 Then
                        .対象_サービスコード名称 &= "・" & i短期入所時
                    End If

                    .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), fc.ToInt(.対象_サービス種類, False), .対象_サービスコード名称)
                    If "" = .対象_サービスコード Then
                        fc._Assert(False, .対象_サービス種類 & "　" & "サービスコード取得不可 - " & .対象_サービスコード名称)
                    End If

                    For Each cAdoRow As cAdo In New SelectAppend("T_予定管理_居宅月間", adoObj)
                        cAdoRow.Append()
                        .SaveData_Ado(cAdoRow, en.プランまたは実績.プラン)
                        cAdoRow.Update()
                    Next

                End With

            Next
        Next

    End Sub

    ''' <summary>
    ''' Builds one user per unit, unit-count, night and day-suffix combination: 2 × 5 × 2 × 3 = 60
    ''' when is予防 is False, and 2 × 1 × 2 × 3 = 12 when it is True.
    ''' </summary>
    Private Sub create38_39GHショートスケジュール( _
            ByVal adoObj As cAdo, _
            ByVal i作成年月 As Integer, _
            ByVal i事業所情報List() As cデータ_登録_事業所, _
            ByRef io利用者連続登録時の基数 As Integer, _
            ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo, _
            ByVal is予防 As Boolean, _
            ByVal i姓 As String, _
            ByVal i姓_カナ As String, _
            ByVal dlg As d請求計算_進行状況)

        Const モジュロ As Integer = 13

        Dim strsユニット() As String = New String() {"Ⅰ", "Ⅱ"}
        Dim strsユニット数() As String = New String() {"１", "２", "３", "４", "５"}
        If is予防 Then
            strsユニット数 = New String() {"２"} ' あえて、2
        End If
        Dim strs夜勤() As String = New String() {"", "夜減"}
        If is予防 Then
            ' In preventive mode the night suffix used in the code name is "夜" instead of "夜減";
            ' the name suffix is "夜" either way.
            strs夜勤 = New String() {"", "夜"}
        End If
        Dim strs日数_欠() As String = New String() {"", "超", "欠"}
        ' Maps the unit index to the unit mark used in the name and to a two-digit fragment used
        ' in the furigana.
        Dim strsユニットFrom_To() As String = New String() {"Ⅰ", "Ⅱ"}
        Dim strsユニット数From_To() As String = New String() {"11", "12"}
        Dim strs氏名ユニット数() As String = New String() {"１", "２", "３", "４", "５"}
        If is予防 Then
            strs氏名ユニット数 = New String() {"２"}
        End If
        Dim strs氏名夜勤() As String = New String() {"", "夜"}
        Dim strs氏名日数_欠() As String = New String() {"", "超", "欠"}

        If Not dlg Is Nothing Then
            dlg.pbar進行状況.Value = 0
            ' The total must equal the product of all four loop arrays after the preventive
            ' narrowing, or the progress guard will assert.
            dlg.Total利用者数 = strsユニット.Length * strsユニット数.Length * strs夜勤.Length * strs日数_欠.Length
            dlg.pbar進行状況.Maximum = dlg.Total利用者数
        End If

        Dim SERVICECODE As Integer
        Dim 予防フリ As String = ""
        Dim 予防 As String = "要介護"
        ' Defaults are set for kind 38 first and overridden as a group for kind 39, so the kind
        ' code, furigana prefix and card level prefix always match.
        SERVICECODE = 38
        予防フリ = ""
        予防 = "要介護"
        If is予防 Then
            SERVICECODE = 39
            予防フリ = "予"
            予防 = "要支援"
        End If
        Dim サービス種類 As String = c請求_基本.Getサービス種類名称(SERVICECODE, en.Getサービス種類名称_オプション.番号つき)

        Dim 連番 As Integer = 0

        Dim ickユニット As New cFor(Of String)(strsユニット, cFor(Of String).en処理順.先頭から)
        For Each iStrユニット As String In ickユニット
            Dim ickユニット数 As New cFor(Of String)(strsユニット数, cFor(Of String).en処理順.先頭から)
            For Each iStrユニット数 As String In ickユニット数
                Dim ick夜勤 As New cFor(Of String)(strs夜勤, cFor(Of String).en処理順.先頭から)
                For Each iStr夜勤 As String In ick夜勤
                    Dim ick日数_欠 As New cFor(Of String)(strs日数_欠, cFor(Of String).en処理順.先頭から)
                    For Each iStr日数_欠 As String In ick日数_欠

                        Dim 氏名 As String = ""
                        Dim フリカナ As String = ""
                        フリカナ &= "ｹﾞﾝ" & ick日数_欠._pInt処理中Index
                        フリカナ &= strsユニット数From_To(ickユニット._pInt処理中Index)
                        フリカナ &= "ｶ" & ickユニット数._pInt処理中Index
                        フリカナ &= "ﾖ" & ick夜勤._pInt処理中Index
                        氏名 &= strsユニットFrom_To(ickユニット._pInt処理中Index)
                        氏名 &= strs氏名ユニット数(ickユニット数._pInt処理中Index)
                        If "" <> iStr夜勤 Then
                            氏名 &= strs氏名夜勤(ick夜勤._pInt処理中Index)
                        End If
                        If "" <> iStr日数_欠 Then
                            氏名 &= strs氏名日数_欠(ick日数_欠._pInt処理中Index)
                        End If

                        Dim d利用者 As cデータ_利用者_基本 = Nothing

                        If find利用者By氏名(i姓, 氏名) Is Nothing Then

                            d利用者 = New cデータ_利用者_基本
                            With d利用者
                                .姓 = i姓
                                .名 = 氏名
                                .姓_ﾌﾘｶﾞﾅ = i姓_カナ
                                .名_ﾌﾘｶﾞﾅ = フリカナ
                                .性別 = "女性"
                                .生年月日 = CDate("昭和5年6月1日")
                                .担当者コード_利用者 = mデータ_職員.SyokuinCode
                                .サービス開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), -1)
                            End With

                            s_create利用者基本情報(adoObj, d利用者)

                            io利用者連続登録時の基数 += モジュロ
                            ' 被保険者証 要介護度
                            s_create被保険者証情報(adoObj, d利用者.PK_利用者, False, 予防 & iStrユニット数 _
                                    , i居宅介護支援事業所キャッシュ _
                                    , False, False _
                                    , io利用者連続登録時の基数, False, False)

                            mFK_利用者_新規追加後 = d利用者.PK_利用者
                            If Not dlg Is Nothing Then
                                With dlg
                                    If .pbar進行状況.Value + 1 > .pbar進行状況.Maximum Then
                                        fc._Assert(False, "利用者カウンタ オーバー？")
                                    Else
                                        .pbar進行状況.Value += 1
                                    End If
                                    .Refresh()
                                    .lblMsg.Text = サービス種類 & "　" & d利用者.姓 & " " & d利用者.名 & " を作成中..."
                                    .lblMsg.Refresh()
                                    fc._DoEvents()
                                End With
                            End If

                        Else
                            fc._Assert(False, "同一利用者が存在 - " & i姓 & " " & 氏名)
                            Continue For
                        End If

                        With New c請求_月単位情報(d利用者.PK_利用者, i作成年月)
                            .PK_XXメイン = d利用者.PK_利用者 & "_" & i作成年月 & "_0"
                            .XX_状態 = "暫定"
                            .ケアプラン_担当者コード = mデータ_職員.SyokuinCode
                            .ケアプラン_担当者名 = mデータ_職員.氏名
                            .ケアプラン_専門員番号 = mデータ_職員.SenmonCode

                            For Each cAdoRow As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
                                cAdoRow.Append()
                                .SaveData_Ado(adoObj, en.プランまたは実績.プラン)
                            Next

                        End With

                        With New c月間DB_データ
                            .更新キー = Guid.NewGuid().ToString()
                            .FK_XXメイン = d利用者.PK_利用者 & "_" & i作成年月 & "_0"
                            .PK_XX居宅月間 = .FK_XXメイン & "_" & Format(連番, "0000")
                            .FK_利用者 = d利用者.PK_利用者
                            ' The office is picked by unit index: entry 0 for Ⅰ and entry 1 for Ⅱ.
                            ' The list therefore needs at least two entries.
                            .FK_サービス事業所 = i事業所情報List(ickユニット._pInt処理中Index).PK_サービス事業者
                            .対象_3X_医療連携 = cVal._1なし()

                            ' The two additions come from the preventive or non-preventive office
                            ' fields to match the service kind chosen above.
                            If is予防 Then
                                .対象_XX_サービス提供体制強化加算 = i事業所情報List(ickユニット._pInt処理中Index).詳細_介護予防短期痴呆共同_サービス提供体制強化加算
                                .対象_XX_介護職員処遇改善加算 = i事業所情報List(ickユニット._pInt処理中Index).詳細_介護予防短期痴呆共同_介護職員処遇改善加算
                            Else
                                .対象_XX_サービス提供体制強化加算 = i事業所情報List(ickユニット._pInt処理中Index).詳細_短期痴呆共同_サービス提供体制強化加算
                                .対象_XX_介護職員処遇改善加算 = i事業所情報List(ickユニット._pInt処理中Index).詳細_短期痴呆共同_介護職員処遇改善加算
                            End If
                            .対象_サービス種類 = サービス種類

                            Dim ディメンションA開始 As Integer = 1
                            Dim ディメンションA終了 As Integer = 1
                            Dim モジュロA As Integer = 5
                            ' Only the "超" and "欠" variants move to day 6; the night variant keeps
                            ' day 1.
                            If "" <> iStr日数_欠 Then
                                ディメンションA開始 += モジュロA
                                ディメンションA終了 += モジュロA
                            End If

                            .サービス開始日時 = fc.d日付関係.西暦YM_Int2Date日指定(i作成年月, ディメンションA開始)
                            .サービス終了日時 = set指定日を23時59分59秒付きにする(fc.d日付関係.西暦YM_Int2Date日指定(i作成年月, ディメンションA終了))

                            ' Example result: "予短期共同生活介護Ⅱ２・夜・欠", with each non-empty suffix
                            ' preceded by "・".
                            .対象_サービスコード名称 = 予防フリ & "短期共同生活介護" & iStrユニット & iStrユニット数
                            If "" <> iStr夜勤 Then
                                .対象_サービスコード名称 &= "・" & iStr夜勤
                            End If
                            If "" <> iStr日数_欠 Then
                                .対象_サービスコード名称 &= "・" & iStr日数_欠
                            End If

                            .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), fc.ToInt(.対象_サービス種類, False), .対象_サービスコード名称)
                            If "" = .対象_サービスコード Then
                                fc._Assert(False, .対象_サービス種類 & "　" & "サービスコード取得不可 - " & .対象_サービスコード名称)
                            End If

                            For Each cAdoRow As cAdo In New SelectAppend("T_予定管理_居宅月間", adoObj)
                                cAdoRow.Append()
                                .SaveData_Ado(cAdoRow, en.プランまたは実績.プラン)
                                cAdoRow.Update()
                            Next

                        End With

                    Next
                Next
            Next
        Next

    End Sub

    ''' <summary>
    ''' Formats the date with fc.d日付関係.西暦YMD, appends " 23:59:59" and parses the result back with
    ''' CDate. That format must therefore be one CDate can read.
    ''' </summary>
    Private Function set指定日を23時59分59秒付きにする(ByVal iDate As DateTime) As DateTime
        Return CDate(fc.d日付関係.西暦YMD(iDate) & " 23:59:59")
    End Function


End Class
