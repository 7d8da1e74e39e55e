' Creates sets of test recipients for a surname, with their monthly and weekly care plans, for
' home-visit rehabilitation (service type 14, or 64 when preventive) and for day care (type 15).
' Each method nests cFor loops over parallel option arrays. For each combination it builds a given
' name and kana, looks the recipient up, then creates the basic record and the insurance
' certificate and advances the progress dialog. It then writes one monthly plan row, plus one
' weekly plan row per time slot with a service code looked up from a composed code name. The basic
' record is created first because every later row is keyed by its PK_利用者. Both methods add 13 to
' the caller's ByRef counter per new recipient and leave mFK_利用者_新規追加後 on the last one created.
Option Strict Off
Option Explicit On

Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form

    ' 訪問リハスケジュール化
    Private Sub create14_64_訪問リハスケジュール(ByVal adoObj As cAdo _
        , ByVal i作成年月 As Integer _
        , ByVal i事業所情報List() As cデータ_登録_事業所 _
        , ByRef io利用者連続登録時の基数 As Integer _
        , ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo _
        , ByVal is予防 As Boolean _
        , ByVal i姓 As String, ByVal i姓_カナ As String _
        , ByVal dlg As d請求計算_進行状況 _
        )
        ' Added to the ByRef counter for each recipient actually created, so a caller passing 0
        ' sends 13 to the first certificate and 26 to the second.
        Dim i名の増分 As Integer = 13
        Dim i基本サービス種類ID As Integer = 14
        If is予防 Then
            i基本サービス種類ID = 64
        End If
        ' The same name is stored as 対象_サービス種類 and later passed through fc.ToInt to look up the
        ' service code, so its numbered form matters.
        Dim サービス名 As String = c請求_基本.Getサービス種類名称(i基本サービス種類ID, en.Getサービス種類名称_オプション.番号つき)
        ' The index of the name option also selects the office from i事業所情報List, so that list needs
        ' at least two entries.
        Dim s名_選択肢() As String = {"１", "２"}
        Dim sチ_選択肢() As String = {"", "同一"}
        ' These arrays run in parallel with the option arrays and are read by _pInt処理中Index, not
        ' by value.
        Dim s名_Cnt() As String = {"１", "２"}
        Dim s名_Kana() As String = {"1", "2"}
        Dim sチ() As String = {"", "同"}

        If dlg IsNot Nothing Then
            dlg.pbar進行状況.Value = 0
            ' Two name options times two same-building options give 4 recipients.
            dlg.Total利用者数 = s名_選択肢.Length * sチ_選択肢.Length
            dlg.pbar進行状況.Maximum = dlg.Total利用者数
        End If

        Dim i週間プランID As Integer = 0
        Dim o名 As New cFor(Of String)(s名_選択肢, cFor(Of String).en処理順.先頭から)
        For Each s名_選択中 As String In o名
            Dim oチ As New cFor(Of String)(sチ_選択肢, cFor(Of String).en処理順.先頭から)
            For Each sチ_選択中 As String In oチ
                Dim s名 As String = ""
                Dim s名_ふりがな As String = ""
                ' For the second name with 同一 the name becomes "２同". Whatever the same-building
                ' option, the kana always gets ﾄﾞｳ plus that option's index, so the four kana are
                ' 1ﾄﾞｳ0, 1ﾄﾞｳ1, 2ﾄﾞｳ0 and 2ﾄﾞｳ1.
                s名 &= s名_Cnt(o名._pInt処理中Index)
                s名_ふりがな &= s名_Kana(o名._pInt処理中Index)
                If "" <> sチ_選択中 Then
                    s名 &= sチ(oチ._pInt処理中Index)
                End If
                s名_ふりがな &= "ﾄﾞｳ" & Format(oチ._pInt処理中Index, "0")

                Dim u利用者_基本 As cデータ_利用者_基本 = Nothing
                ' If a recipient with this surname and name already exists, Continue For skips
                ' that combination entirely. No counter step, no progress step and no plans are
                ' made for it.
                If (find利用者By氏名(i姓, s名) Is Nothing) Then
                    '不存在の場合
                    u利用者_基本 = New cデータ_利用者_基本
                    With u利用者_基本
                        .姓 = i姓
                        .名 = s名
                        .姓_ﾌﾘｶﾞﾅ = i姓_カナ
                        .名_ﾌﾘｶﾞﾅ = s名_ふりがな
                        .性別 = "女性"
                        .生年月日 = CDate("昭和5年6月1日")
                        .担当者コード_利用者 = mデータ_職員.SyokuinCode
                        'デフォルトを前月開始日とする.
                        .サービス開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), -1)
                    End With

                    s_create利用者基本情報(adoObj, u利用者_基本)
                    ' The counter is raised before the certificate is created, so the certificate
                    ' receives the already increased value.
                    io利用者連続登録時の基数 = io利用者連続登録時の基数 + i名の増分

                    ' The care level is fixed per method call: 要支援２ when preventive, 要介護２
                    ' otherwise.
                    s_create被保険者証情報(adoObj, u利用者_基本.PK_利用者 _
                        , False, IIf(is予防, "要支援２", "要介護２"), i居宅介護支援事業所キャッシュ, False, False, io利用者連続登録時の基数, False, False)
                    mFK_利用者_新規追加後 = u利用者_基本.PK_利用者

                    If dlg IsNot Nothing Then
                        With dlg
                            ' Setting a ProgressBar Value above Maximum throws, so an overrun is
                            ' reported by assertion and the bar is left as is.
                            If .pbar進行状況.Value + 1 > .pbar進行状況.Maximum Then
                                fc._Assert(False, "利用者カウンタ オーバー？")
                            Else
                                .pbar進行状況.Value += 1
                            End If
                            ' DoEvents lets the dialog repaint during the long creation loop.
                            .Refresh() : .lblMsg.Text = サービス名 & "　" & u利用者_基本.姓 & " " & u利用者_基本.名 & " を作成中..." : .lblMsg.Refresh() : fc._DoEvents()
                        End With
                    End If
                Else
                    '存在している場合
                    Call fc._Assert(False, "同一利用者が存在 - " & i姓 & " " & s名)
                    Continue For
                End If

                '########################################################################################################################

                Dim sサービス名称 As String
                Dim b月単位情報 As New c請求_月単位情報(u利用者_基本.PK_利用者, i作成年月)
                With b月単位情報
                    ' The monthly plan key is the recipient key, the plan month and "_0" joined by
                    ' underscores. The weekly rows below reuse it as their parent key.
                    .PK_XXメイン = u利用者_基本.PK_利用者 & "_" & i作成年月 & "_0"
                    .XX_状態 = "暫定"
                    .ケアプラン_担当者コード = mデータ_職員.SyokuinCode
                    .ケアプラン_担当者名 = mデータ_職員.氏名
                    .ケアプラン_専門員番号 = mデータ_職員.SenmonCode
                    For Each ado月単位 As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
                        ado月単位.Append()
                        .SaveData_Ado(adoObj, en.プランまたは実績.プラン)
                    Next
                End With

                Dim o週間 As New c週間DB_データ
                With o週間
                    ._対象年月 = i作成年月 : .更新キー = System.Guid.NewGuid.ToString()
                    ' The ID counter is shared across all recipients in this call, so the second
                    ' recipient's weekly row gets suffix _0002, not _0001.
                    i週間プランID += 1
                    .FK_利用者 = u利用者_基本.PK_利用者
                    .FK_プラン_メイン = b月単位情報.PK_XXメイン
                    ' Format "0000" pads the ID, for example 3 becomes "_0003".
                    .PK_プラン_居宅週間 = .FK_プラン_メイン & "_" & Format(i週間プランID, "0000")
                    .FK_サービス事業所 = i事業所情報List(o名._pInt処理中Index).PK_サービス事業者
                    .対象_サービス種類 = サービス名

                    ' For example, name option ２ with 同一 gives the code name "訪問リハビリ２・同一", and
                    ' preventive mode gives "予防訪問リハ２・同一".
                    sサービス名称 = "訪問リハビリ" & s名_選択中
                    If is予防 Then
                        sサービス名称 = "予防訪問リハ" & s名_選択中
                    End If
                    Dim s同一 As String = ""
                    If "" <> sチ_選択中 Then
                        s同一 &= "・" & sチ_選択中
                    End If
                    Dim i週間プラン番号 As Integer = 0

                    ' Every rehabilitation plan starts on Monday at 9:00 on the fixed date and
                    ' ends 30 minutes later, at 9:30.
                    .対象_曜日 = "月曜日" : .サービス開始日時 = CDate("2099-01-01 9:00") : .サービス終了日時 = DateAdd(DateInterval.Minute, 30, .サービス開始日時)

                    .対象_サービスコード名称 = sサービス名称 & s同一
                    ' The lookup uses the first day of the plan month, the numeric service type
                    ' and the composed name. An empty result is only asserted, and the row is
                    ' still saved.
                    .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), fc.ToInt(.対象_サービス種類, False), .対象_サービスコード名称)
                    If "" = .対象_サービスコード Then
                        fc._Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)
                    End If

                    ' Each pass of the SelectAppend enumeration appends a new weekly row, fills it
                    ' from the plan object and updates it.
                    For Each ado週間 As cAdo In New SelectAppend("T_予定管理_居宅週間", adoObj)
                        '新規レコードを作成
                        ado週間.Append() : o週間.SaveData_Ado(ado週間) : ado週間.Update()
                    Next

                End With
            Next
        Next

    End Sub

    ' 通所介護
    Private Sub create15_通所介護スケジュール(ByVal adoObj As cAdo _
        , ByVal i作成年月 As Integer _
        , ByVal i事業所情報List() As cデータ_登録_事業所 _
        , ByRef io利用者連続登録時の基数 As Integer _
        , ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo _
        , ByVal i姓 As String, ByVal i姓_カナ As String _
        , ByVal dlg As d請求計算_進行状況 _
        )
        ' As in the rehabilitation method, 13 is added to the caller's counter per recipient
        ' created.
        Dim i名の増分 As Integer = 13

        ' The index of s回数 also selects the office and its two additions, so i事業所情報List needs five
        ' entries.
        Dim s回数() As String = {"Ⅰ", "Ⅱ", "Ⅲ", "Ⅳ", "療"}
        Dim S超() As String = {"", "定超", "人欠"}
        Dim s介護度() As String = {"１", "２", "３", "４", "５"}
        ' These are time-band options. They multiply weekly plans per recipient, not recipients.
        Dim S時() As String = {"時減", "１", "２", "３", "延１", "延２", "延３"}
        Dim s回数_名() As String = {"Ⅰ", "Ⅱ", "Ⅲ", "Ⅳ", "療"}
        Dim s回数_Kana() As String = {"11", "12", "13", "14", "15"}
        Dim s超_名() As String = {"", "超", "欠"}
        Dim s介護度_名() As String = {"１", "２", "３", "４", "５"}

        If dlg IsNot Nothing Then
            dlg.pbar進行状況.Value = 0
            ' Maximum is the recipient count. Time bands add plans, not recipients,
            ' and 療 keeps only 介護度１. So 4×3×5 + 3 = 63 recipients are created.
            dlg.Total利用者数 = (s回数.Length - 1) * S超.Length * s介護度.Length + S超.Length
            dlg.pbar進行状況.Maximum = dlg.Total利用者数
        End If

        Dim i週間プランID As Integer = 0

        Dim i基本サービス種類ID As Integer = 15
        Dim サービス名 As String = c請求_基本.Getサービス種類名称(i基本サービス種類ID, en.Getサービス種類名称_オプション.番号つき)
        Dim o回数 As New cFor(Of String)(s回数, cFor(Of String).en処理順.先頭から)
        For Each s回数_選択中 As String In o回数
            Dim o超 As New cFor(Of String)(S超, cFor(Of String).en処理順.先頭から)
            For Each 超 As String In o超
                Dim o介護度 As New cFor(Of String)(s介護度, cFor(Of String).en処理順.先頭から)
                For Each s介護度_選択中 As String In o介護度
                    ' 療 only produces the 介護度１ recipient. That gives 3 of its 15 combinations,
                    ' matching the "+ S超.Length" term in the total.
                    If "療" = s回数_選択中 Then
                        If "１" <> s介護度_選択中 Then
                            Continue For
                        End If
                    End If

                    Dim s名 As String = ""
                    Dim s名_ふりがな As String = ""
                    ' Kana example for Ⅱ, 定超 and 介護度３: "ｹﾞﾝ1" + "12" + "ｶ2" = "ｹﾞﾝ112ｶ2". The name
                    ' becomes "Ⅱ３超".
                    s名_ふりがな &= "ｹﾞﾝ" & o超._pInt処理中Index
                    s名_ふりがな &= s回数_Kana(o回数._pInt処理中Index)
                    s名_ふりがな &= "ｶ" & o介護度._pInt処理中Index
                    s名 &= s回数_名(o回数._pInt処理中Index)
                    If "" <> s介護度_選択中 Then
                        s名 &= s介護度_名(o介護度._pInt処理中Index)
                    End If

                    ' The name order is count, then care level, then the capacity suffix, so a
                    ' plain row for Ⅳ with 介護度５ is "Ⅳ５".
                    If "" <> 超 Then
                        s名 &= s超_名(o超._pInt処理中Index)
                    End If
                    Dim u利用者_基本 As cデータ_利用者_基本 = Nothing
                    If (find利用者By氏名(i姓, s名) Is Nothing) Then
                        '不存在の場合
                        u利用者_基本 = New cデータ_利用者_基本
                        With u利用者_基本
                            .姓 = i姓
                            .名 = s名
                            .姓_ﾌﾘｶﾞﾅ = i姓_カナ
                            .名_ﾌﾘｶﾞﾅ = s名_ふりがな
                            .性別 = "女性"
                            .生年月日 = CDate("昭和5年6月1日")
                            .担当者コード_利用者 = mデータ_職員.SyokuinCode
                            'デフォルトを前月開始日とする.
                            .サービス開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), -1)
                        End With

                        s_create利用者基本情報(adoObj, u利用者_基本)

                        io利用者連続登録時の基数 = io利用者連続登録時の基数 + i名の増分

                        ' The certificate's care level follows the loop, for example "要介護３" for
                        ' care option ３.
                        s_create被保険者証情報(adoObj, u利用者_基本.PK_利用者, False, "要介護" & s介護度_選択中 _
                            , i居宅介護支援事業所キャッシュ, False, False, io利用者連続登録時の基数, False, False)
                        mFK_利用者_新規追加後 = u利用者_基本.PK_利用者

                        If dlg IsNot Nothing Then
                            With dlg
                                If .pbar進行状況.Value + 1 > .pbar進行状況.Maximum Then
                                    fc._Assert(False, "利用者カウンタ オーバー？")
                                Else
                                    .pbar進行状況.Value += 1
                                End If
                                .Refresh() : .lblMsg.Text = サービス名 & "　" & u利用者_基本.姓 & " " & u利用者_基本.名 & " を作成中..." : .lblMsg.Refresh() : fc._DoEvents()
                            End With
                        End If
                    Else
                        '存在している場合
                        Call fc._Assert(False, "同一利用者が存在 - " & i姓 & " " & s名)
                        Continue For
                    End If

                    '########################################################################################################################

                    Dim 月単位情報 As New c請求_月単位情報(u利用者_基本.PK_利用者, i作成年月)
                    With 月単位情報
                        .PK_XXメイン = u利用者_基本.PK_利用者 & "_" & i作成年月 & "_0"
                        .XX_状態 = "暫定"
                        .ケアプラン_担当者コード = mデータ_職員.SyokuinCode
                        .ケアプラン_担当者名 = mデータ_職員.氏名
                        .ケアプラン_専門員番号 = mデータ_職員.SenmonCode
                        For Each ado月単位 As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
                            ado月単位.Append()
                            .SaveData_Ado(adoObj, en.プランまたは実績.プラン)
                        Next
                    End With

                    ' Each non-療 recipient gets seven weekly rows and each 療 recipient gets two
                    ' (bands １ and ２), so a full run writes 60×7 + 3×2 = 426 rows under one
                    ' monthly key per recipient.
                    Dim o時 As New cFor(Of String)(S時, cFor(Of String).en処理順.先頭から)
                    For Each 時選択中 As String In o時
                        If "療" = s回数_選択中 Then
                            If "１" <> 時選択中 AndAlso "２" <> 時選択中 Then
                                Continue For
                            End If
                        End If

                        Dim ojbDB As New c週間DB_データ
                        With ojbDB
                            ._対象年月 = i作成年月 : .更新キー = System.Guid.NewGuid.ToString()
                            i週間プランID += 1
                            .FK_利用者 = u利用者_基本.PK_利用者
                            .FK_プラン_メイン = 月単位情報.PK_XXメイン
                            .PK_プラン_居宅週間 = .FK_プラン_メイン & "_" & Format(i週間プランID, "0000")
                            ' Office key and both addition flags come from the office picked by
                            ' the count option's index.
                            .FK_サービス事業所 = i事業所情報List(o回数._pInt処理中Index).PK_サービス事業者
                            .対象_XX_サービス提供体制強化加算 = i事業所情報List(o回数._pInt処理中Index).詳細_通所介護_サービス提供体制強化加算
                            .対象_XX_介護職員処遇改善加算 = i事業所情報List(o回数._pInt処理中Index).詳細_通所介護_介護職員処遇改善加算
                            .対象_サービス種類 = サービス名
                            Dim s具体名称 As String = "通所介護" & s回数_選択中
                            Dim s付記 As String = ""

                            .対象_曜日 = "月曜日" : .サービス開始日時 = CDate("2099-01-01 9:00")

                            If "" <> 超 Then
                                s付記 &= "・" & 超
                            End If

                            ' 療 rows use "療養通所介護" plus the band and take no care level. A capacity
                            ' note such as "・定超" is still appended. Band １ runs Monday 9:00–14:55,
                            ' band ２ Tuesday 9:00–16:55.
                            If "療" = s回数_選択中 Then
                                s具体名称 = "療養通所介護" & 時選択中
                                If "１" = 時選択中 Then
                                    .対象_曜日 = "月曜日" : .サービス終了日時 = DateAdd(DateInterval.Minute, 5 * 60 + 55, .サービス開始日時)
                                ElseIf "２" = 時選択中 Then
                                    .対象_曜日 = "火曜日" : .サービス終了日時 = DateAdd(DateInterval.Minute, 7 * 60 + 55, .サービス開始日時)
                                End If
                            Else
                                ' 時減 uses band １ with a note, ending Monday 11:55. 延１, 延２ and 延３
                                ' use band ３ with notes, ending at 18:55, 19:55 and 20:55 on
                                ' Friday, Saturday and Sunday. Plain bands １, ２ and ３ end at
                                ' 13:55, 15:55 and 17:55 on Tuesday to Thursday.
                                If "時減" = 時選択中 Then
                                    s具体名称 &= "１"
                                    s付記 &= "・時減"
                                    .対象_曜日 = "月曜日" : .サービス終了日時 = DateAdd(DateInterval.Minute, 2 * 60 + 55, .サービス開始日時)
                                ElseIf "延１" = 時選択中 Then
                                    s具体名称 &= "３"
                                    s付記 &= "・延１"
                                    .対象_曜日 = "金曜日" : .サービス終了日時 = DateAdd(DateInterval.Minute, 9 * 60 + 55, .サービス開始日時)
                                ElseIf "延２" = 時選択中 Then
                                    s具体名称 &= "３"
                                    s付記 &= "・延２"
                                    .対象_曜日 = "土曜日" : .サービス終了日時 = DateAdd(DateInterval.Minute, 10 * 60 + 55, .サービス開始日時)
                                ElseIf "延３" = 時選択中 Then
                                    s具体名称 &= "３"
                                    s付記 &= "・延３"
                                    .対象_曜日 = "日曜日" : .サービス終了日時 = DateAdd(DateInterval.Minute, 11 * 60 + 55, .サービス開始日時)
                                ElseIf "１" = 時選択中 Then
                                    s具体名称 &= 時選択中
                                    .対象_曜日 = "火曜日" : .サービス終了日時 = DateAdd(DateInterval.Minute, 4 * 60 + 55, .サービス開始日時)
                                ElseIf "２" = 時選択中 Then
                                    s具体名称 &= 時選択中
                                    .対象_曜日 = "水曜日" : .サービス終了日時 = DateAdd(DateInterval.Minute, 6 * 60 + 55, .サービス開始日時)
                                ElseIf "３" = 時選択中 Then
                                    s具体名称 &= 時選択中
                                    .対象_曜日 = "木曜日" : .サービス終了日時 = DateAdd(DateInterval.Minute, 8 * 60 + 55, .サービス開始日時)
                                End If
                                ' The care level follows the band digit. For example, Ⅱ, 定超, 介護度２
                                ' and 延１ give "通所介護Ⅱ３２", and then the code name "通所介護Ⅱ３２・定超・延１".
                                s具体名称 &= s介護度_選択中
                            End If

                            .対象_サービスコード名称 = s具体名称 & s付記
                            ' A failed lookup is asserted but the weekly row is still written with
                            ' an empty service code.
                            .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), fc.ToInt(.対象_サービス種類, False), .対象_サービスコード名称)
                            If "" = .対象_サービスコード Then
                                fc._Assert(False, ojbDB.対象_サービス種類 & "　サービスコード取得不可 - " & ojbDB.対象_サービスコード名称)
                            End If

                            For Each ado週間 As cAdo In New SelectAppend("T_予定管理_居宅週間", adoObj)
                                '新規レコードを作成
                                ado週間.Append() : ojbDB.SaveData_Ado(ado週間) : ado週間.Update()
                            Next
                        End With
                    Next
                Next
            Next
        Next

    End Sub

End Class
