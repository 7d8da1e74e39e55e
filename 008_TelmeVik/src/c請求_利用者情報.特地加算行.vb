' Rebuilds a list of billing rows by adding surcharge rows, and folds surcharge rows' amounts into
' total rows. New_Remake介護職員処遇改善加算行_国保連用 keeps one pending clone of a qualifying row and emits it
' as a surcharge row when the group (service type, 30-day flag, office) changes or the input ends.
' New_Remake特地加算行_国保連用 first collects area surcharge rows keyed through add特地加算行_データ and fills day
' data for day-rate entries. It then adds welfare-equipment transport rows right after their
' source rows and inserts each collected row after the last row of its type and office.
' Remake特地加算行_国保連用 runs over an already priced list and adds each area surcharge row's amounts
' into its matching total row.
Option Strict Off
Option Explicit On

Imports FcReports
Imports TelmeVik.AppConst利用者種別
Imports TelmeVik.c印刷請求

Partial Public Class c請求_利用者情報

    ''' <summary>
    ''' 枚数分ループしている場合、毎ループ呼び出されます。
    ''' </summary>
    ''' <param name="iスケジュール_リスト"></param>
    ''' <param name="i提供票リスト"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function New_Remake介護職員処遇改善加算行_国保連用(ByVal iスケジュール_リスト As List(Of c請求_基本),
                                                  ByRef i提供票リスト As List(Of c請求_基本)) As List(Of c請求_基本)

        ' Pending surcharge row, cloned from the first qualifying row of a run. For A1, A2 (type
        ' 11, office X) then B1 (type 13, office X), the output is A1, A2, surcharge(A1), B1.
        Dim コピー元請求 As c請求_基本 = Nothing

        ' The loop walks a new list that holds the same row objects as i提供票リスト. Only the cloned
        ' surcharge rows are new objects.
        Dim lst提供票 = New List(Of c請求_基本)
        For Each v提供票 In i提供票リスト
            lst提供票.Add(v提供票)
        Next

        Dim New_p提供票リスト As New List(Of c請求_基本)

        '提供票の各行の後ろに介護職員処遇改善加算の行を追加する。
        'それには計画単位数の計算方法による。
        For Each v提供票 In lst提供票
            ' Rows flagged as over-30-day schedules pass through without a surcharge only in these
            ' two calculation modes. In any other mode they are handled like other rows.
            If c介護職員処遇改善_加算率.Is処遇改善加算_超過分単位数に対しても請求計算する = c介護職員処遇改善_加算率.en介護職員処遇改善加算_計算方法.超過分を含めないで計算する OrElse
            c介護職員処遇改善_加算率.Is処遇改善加算_超過分単位数に対しても請求計算する = c介護職員処遇改善_加算率.en介護職員処遇改善加算_計算方法.超過分を含むが30日超過スケジュールは含まないで計算する Then
                If v提供票.Is30日超スケジュール Then
                    '30日超のスケジュールについては計算しない。
                    New_p提供票リスト.Add(v提供票)
                    Continue For
                End If
            End If

            ' Rows passed through here and in the next two checks neither emit nor start a
            ' surcharge row. A pending surcharge row therefore survives across them and lands
            ' after them.
            If v提供票.Isオプション行 Then '(新キッズ)
                New_p提供票リスト.Add(v提供票)
                Continue For
            End If

            If mAdo_Welnolio.Is医療訪問看護_サービスコード(v提供票.サービスコード) Then '(予防と方法)
                New_p提供票リスト.Add(v提供票)
                Continue For
            End If

            If v提供票.Is特地加算行や中山間地域行 Then New_p提供票リスト.Add(v提供票) : Continue For '(新キッズ)


            If コピー元請求 IsNot Nothing Then
                ' A row in the same group as the pending row is added as is. It never replaces the
                ' pending row, even when it qualifies itself.
                If コピー元請求.intサービス種類 = v提供票.intサービス種類 AndAlso コピー元請求.Is30日超スケジュール = v提供票.Is30日超スケジュール AndAlso コピー元請求.FK_事業所 = v提供票.FK_事業所 Then
                    New_p提供票リスト.Add(v提供票) : Continue For
                Else
                    'まだ追加されていなければ追加する。
                    Dim b追加済か As Boolean = False
                    ' A surcharge row for the pending group may already be in the output, for
                    ' example when a group recurs as A, B, A. This scan finds it, so each group
                    ' gets at most one surcharge row, placed after its first run.
                    For Each v As c請求_基本 In New_p提供票リスト
                        If c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(v.intサービス種類, v.サービスコード) = True AndAlso コピー元請求.intサービス種類 = v.intサービス種類 AndAlso コピー元請求.Is30日超スケジュール = v.Is30日超スケジュール AndAlso コピー元請求.FK_事業所 = v.FK_事業所 Then
                            b追加済か = True : Exit For
                        End If
                    Next
                    If b追加済か = True Then '', コピー元請求.intサービス種類 ので追加されている時。
                        'なにもしない
                    Else
                        'このタイミングで加算行を追加する。
                        New_p提供票リスト.Add(コピー元請求)
                    End If
                    コピー元請求 = Nothing : '続けて。。
                End If
            End If

            ' The source row always goes in before any surcharge row it may spawn. Its own
            ' surcharge row is only added once a later row of another group, or the end of the
            ' list, emits it.
            New_p提供票リスト.Add(v提供票) : 'もともとのデータは代入しているだけ

            '加算行を作成して追加
            If 2 <= ToInt(v提供票.対象_XX_介護職員処遇改善加算) Then

                コピー元請求 = c請求_基本.Clone完全(v提供票)


                ' Only rows whose 対象_XX_介護職員処遇改善加算 converts to 2 or more get here. The clone keeps
                ' a link to its source row in 親データ.
                With コピー元請求
                    .親データ = v提供票

                    ' For service types 23 and 26, the surcharge code also depends on the office's
                    ' cached data. Other types resolve it from the service type and the surcharge
                    ' value alone.
                    If .intサービス種類 = 23 OrElse .intサービス種類 = 26 Then
                        Dim cms As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(.FK_事業所)
                        .サービスコード = c介護職員処遇改善_加算率.f_Getサービス種類別_介護職員処遇改善加算コード(.intサービス種類,
                                                                                        cms,
                                                                                        .対象_XX_介護職員処遇改善加算, 0)
                    Else
                        .サービスコード = c介護職員処遇改善_加算率.f_Getサービス区分指定_介護職員処遇改善加算コード(
                                               .intサービス種類, .対象_XX_介護職員処遇改善加算)

                    End If

                    ' These flag resets make the clone a plain detail row, not a total row or a
                    ' small-multifunction view row copied from its source.
                    .Is明細行 = True
                    .Is合計行 = False
                    .Is小規模多機能_提供票ビュー用_サービス種別_通い = False
                    .Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 = False
                    .Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 = False
                    .Is小規模多機能_提供票ビュー用_サービス種別_宿泊 = False

                    Dim masterName = ""
                    Dim tanni = 0
                    Dim tanniNote = ""
                    ' The master name is looked up by today's date and the service type joined
                    ' with the new code. Over-30-day rows get a "30日超" prefix on that name.
                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(d日付関係.当日, (.サービス種類 & .サービスコード), masterName, tanni)
                    .サービス名称 = masterName
                    If .Is30日超スケジュール Then
                        .サービス名称 = "30日超" & .サービス名称
                    End If

                    '単位数に関する項目の初期化
                    '枚数毎に行う処理なので常に０になるようにする
                    .割引後単位数 = 0
                    ' The clone copied the source row's units and dates. Clearing them keeps the
                    ' surcharge row from carrying the base row's values.
                    .サービス単位数 = 0
                    .サービス開始_日時 = Nothing
                    .サービス終了_日時 = Nothing

                    .更新キー = ""

                    ' For each slot, the count becomes 1 only where the source row's count is
                    ' positive, and the slot's amounts and limit units are zeroed. A source count
                    ' of 4 gives 1; a count of 0 stays 0.
                    For i As en.保険分と公費分 = en.保険分と公費分.保険分 To en.保険分と公費分.公費４
                        If 0 < v提供票.公費含む回数(i) Then .公費含む回数(i) = 1 '(キッズ)
                        .公費含むサービス単位数_金額(i) = 0
                        .公費含む種類支給限度基準内単位数(i) = 0
                        .公費含む区分支給限度基準内単位数(i) = 0
                        .公費含む区分支給限度対象外_単位数(i) = 0
                    Next
                End With
            End If


        Next v提供票


        ' The last pending row never meets a later group, so it goes through the same duplicate
        ' check here.
        If コピー元請求 IsNot Nothing Then
            Dim b追加済か As Boolean = False
            For Each v As c請求_基本 In New_p提供票リスト
                If c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(v.intサービス種類, v.サービスコード) = True AndAlso
                    コピー元請求.intサービス種類 = v.intサービス種類 AndAlso
                    コピー元請求.Is30日超スケジュール = v.Is30日超スケジュール AndAlso
                    コピー元請求.FK_事業所 = v.FK_事業所 Then
                    b追加済か = True : Exit For
                End If
            Next
            If b追加済か = True Then '', コピー元請求.intサービス種類 ので追加されている時。
            Else
                New_p提供票リスト.Add(コピー元請求)
            End If
        End If
        Return New_p提供票リスト

    End Function

    ''' <summary>
    ''' One collected area surcharge row per key of service type, office and the code's first three
    ''' characters. 請求_データ stays Nothing until the first row that uses the entry clones itself into
    ''' it.
    ''' </summary>
    Private Class 特地加算行_データ
        Public intサービス種類 As Integer
        Public FK_事業所 As String

        Public 加算サービスコード As String
        Public 請求_データ As c請求_基本

    End Class


    ''' <summary>
    ''' Find-or-create. Two codes with the same first three characters, for the same type and
    ''' office, share one entry, which keeps the code stored first. A new entry is appended, so the
    ''' list keeps first-seen order.
    ''' </summary>
    Private Function add特地加算行_データ(ByVal io特地加算_データ_リスト As List(Of 特地加算行_データ),
                              ByVal intサービス種類 As Integer,
                              ByVal iFK_事業所 As String, ByVal i加算サービスコード As String) As 特地加算行_データ

        For Each w As 特地加算行_データ In io特地加算_データ_リスト
            With w
                If .intサービス種類 = intサービス種類 AndAlso .FK_事業所 = iFK_事業所 AndAlso Mid(.加算サービスコード, 1, 3) = Mid(i加算サービスコード, 1, 3) Then
                    Return w
                End If
            End With
        Next
        Dim li As New 特地加算行_データ
        With li
            .intサービス種類 = intサービス種類
            .FK_事業所 = iFK_事業所
            .加算サービスコード = i加算サービスコード
        End With

        io特地加算_データ_リスト.Add(li)
        Return li
    End Function

    ''' <summary>
    ''' 枚数分ループしていても１回しか呼び出されません。
    ''' </summary>
    ''' <param name="iスケジュール_リスト"></param>
    ''' <param name="i提供票リスト"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function New_Remake特地加算行_国保連用(ByVal iスケジュール_リスト As List(Of c請求_基本),
                                                  ByRef i提供票リスト As List(Of c請求_基本)
                                                  ) As List(Of c請求_基本)

        ' Collected entries, in the order they were first seen. Their order here decides the order
        ' of insertion at the end.
        Dim list特地加算_リスト1 = New List(Of 特地加算行_データ)

        '対象サービス
        '訪問介護
        '訪問入浴
        '訪問看護
        '訪問リハ
        '通所介護
        '通所リハ
        '福祉用具


        '中山間地域に引っかかっているかどうかは、スケジュールで調査して、計上はもとの提供票のデータで行う。

        For Each wv As c請求_基本 In i提供票リスト
            ' Medical visiting nursing rows never get area surcharge rows.
            If mAdo_Welnolio.Is医療訪問看護_サービスコード(wv.サービスコード) Then '(予防と方法)
                Continue For
            End If

            Dim i_サービス_種類 As Integer = ToInt(wv.サービス種類)
            Dim s_サービス単位数表01_事業所表示 As String = wv.FK_事業所

            'スケジュールの計画から情報を取り、中山間判定で使う。

            Dim bIs中山間地域_利用者加算 As Boolean = False
            ' The user mountainous-area flag comes from the schedule: it is true if any schedule
            ' row with the same service type and office has 対象_XX_中山間地域利用者 equal to 2.
            For Each w As c請求_基本 In iスケジュール_リスト
                If i_サービス_種類 = ToInt(w.サービス種類) AndAlso s_サービス単位数表01_事業所表示 = w.FK_事業所 Then
                    If 2 = ToInt(w.対象_XX_中山間地域利用者) Then bIs中山間地域_利用者加算 = True : Exit For
                End If
            Next

            ' Welfare-equipment rows get their surcharge rows later, from the transport fee, not
            ' from this collection.
            If wv.Is福祉用具 Then Continue For

            ' A row without the schedule flag needs one of its own area flags to go on. A row with
            ' the schedule flag goes on even when it has no area flag of its own.
            If bIs中山間地域_利用者加算 = False Then '計画では中山間利用者加算無い
                If wv.Is特地加算事業所または中山間地域事業所または中山間地域利用者 = False Then Continue For
            End If

            ' Rows that bill only the terminal care surcharge get no area surcharge.
            If wv.Isターミナルケア加算のみ算定 Then
                Continue For
            End If


            Dim s加算_リスト As New List(Of String)

            ' Office-based codes come from the row's own flags. The user mountainous code follows
            ' the schedule result when PropIni.IsDebug_中山間利用者加算設定ダイアログ表示 is set, and the row's own
            ' flag otherwise. Where one exists, day-rate rows take the _日割 variant. Service types
            ' not listed here add no codes.
            Select Case i_サービス_種類
                Case c月間スケジュールBase.enサービス.訪問介護
                    If wv.Is特別地域_事業所加算 Then s加算_リスト.Add(c月間スケジュール11_訪問介護.Code特別地域加算)
                    If wv.Is中山間地域_事業所加算 Then s加算_リスト.Add(c月間スケジュール11_訪問介護.Code中山間地域事業所加算)
                    If PropIni.IsDebug_中山間利用者加算設定ダイアログ表示 Then
                        If bIs中山間地域_利用者加算 Then s加算_リスト.Add(c月間スケジュール11_訪問介護.Code中山間地域利用者加算)
                    Else
                        If wv.Is中山間地域_利用者加算 Then s加算_リスト.Add(c月間スケジュール11_訪問介護.Code中山間地域利用者加算)
                    End If

                Case c月間スケジュールBase.enサービス.介護予防_訪問介護
                    If wv.Is特別地域_事業所加算 Then
                        If wv.Is日割タイプ Then
                            s加算_リスト.Add(c月間スケジュール61_予防訪問介護.Code特別地域加算_日割)
                        Else
                            s加算_リスト.Add(c月間スケジュール61_予防訪問介護.Code特別地域加算)
                        End If
                    End If
                    If wv.Is中山間地域_事業所加算 Then
                        If wv.Is日割タイプ Then
                            s加算_リスト.Add(c月間スケジュール61_予防訪問介護.Code中山間地域事業所加算_日割)
                        Else
                            s加算_リスト.Add(c月間スケジュール61_予防訪問介護.Code中山間地域事業所加算)
                        End If
                    End If
                    If PropIni.IsDebug_中山間利用者加算設定ダイアログ表示 Then
                        If bIs中山間地域_利用者加算 Then
                            If wv.Is日割タイプ Then
                                s加算_リスト.Add(c月間スケジュール61_予防訪問介護.Code中山間地域利用者加算_日割)
                            Else
                                s加算_リスト.Add(c月間スケジュール61_予防訪問介護.Code中山間地域利用者加算)
                            End If
                        End If
                    Else
                        If wv.Is中山間地域_利用者加算 Then
                            If wv.Is日割タイプ Then
                                s加算_リスト.Add(c月間スケジュール61_予防訪問介護.Code中山間地域利用者加算_日割)
                            Else
                                s加算_リスト.Add(c月間スケジュール61_予防訪問介護.Code中山間地域利用者加算)
                            End If

                        End If
                    End If
                Case c月間スケジュールBase.enサービス.定期巡回_随時対応型訪問介護看護
                    If wv.Is特別地域_事業所加算 Then
                        If wv.Is日割タイプ Then
                            s加算_リスト.Add(c月間スケジュール76_定期巡回随時訪問介護看護.Code特別地域訪問看護加算日割)
                        Else
                            s加算_リスト.Add(c月間スケジュール76_定期巡回随時訪問介護看護.Code特別地域訪問看護加算)
                        End If

                    End If
                    If wv.Is中山間地域_事業所加算 Then
                        If wv.Is日割タイプ Then
                            s加算_リスト.Add(c月間スケジュール76_定期巡回随時訪問介護看護.Code中山間事業所加算日割)
                        Else
                            s加算_リスト.Add(c月間スケジュール76_定期巡回随時訪問介護看護.Code中山間事業所加算)
                        End If

                    End If
                    If PropIni.IsDebug_中山間利用者加算設定ダイアログ表示 Then
                        If bIs中山間地域_利用者加算 Then
                            If wv.Is日割タイプ Then
                                s加算_リスト.Add(c月間スケジュール76_定期巡回随時訪問介護看護.Code中山間地域利用者加算日割)
                            Else
                                s加算_リスト.Add(c月間スケジュール76_定期巡回随時訪問介護看護.Code中山間地域利用者加算)
                            End If

                        End If
                    Else
                        If wv.Is中山間地域_利用者加算 Then
                            If wv.Is日割タイプ Then
                                s加算_リスト.Add(c月間スケジュール76_定期巡回随時訪問介護看護.Code中山間地域利用者加算日割)
                            Else
                                s加算_リスト.Add(c月間スケジュール76_定期巡回随時訪問介護看護.Code中山間地域利用者加算)
                            End If

                        End If
                    End If

                Case c月間スケジュールBase.enサービス.訪問入浴, c月間スケジュールBase.enサービス.介護予防_訪問入浴介護
                    If wv.Is特別地域_事業所加算 Then s加算_リスト.Add(c月間スケジュール12_訪問入浴.Code特別地域加算)
                    If wv.Is中山間地域_事業所加算 Then s加算_リスト.Add(c月間スケジュール12_訪問入浴.Code中山間地域事業所加算)
                    If PropIni.IsDebug_中山間利用者加算設定ダイアログ表示 Then
                        If bIs中山間地域_利用者加算 Then s加算_リスト.Add(c月間スケジュール12_訪問入浴.Code中山間地域利用者加算)
                    Else
                        If wv.Is中山間地域_利用者加算 Then s加算_リスト.Add(c月間スケジュール12_訪問入浴.Code中山間地域利用者加算)
                    End If
                Case c月間スケジュールBase.enサービス.訪問看護, c月間スケジュールBase.enサービス.介護予防_訪問看護
                    ' When the service name contains "定期巡回", the variant-2 codes are used, and
                    ' these have day-rate forms. Otherwise the variant-1 codes are used, with no
                    ' day-rate form.
                    Dim b定期巡回看護加算 = InStr(wv.サービス名称, "定期巡回") > 0
                    If wv.Is特別地域_事業所加算 Then
                        If b定期巡回看護加算 Then
                            If wv.Is日割タイプ Then
                                s加算_リスト.Add(c月間スケジュール13_訪問看護.Code特別地域加算２日割)
                            Else
                                s加算_リスト.Add(c月間スケジュール13_訪問看護.Code特別地域加算２)
                            End If
                        Else
                            s加算_リスト.Add(c月間スケジュール13_訪問看護.Code特別地域加算１)
                        End If
                    End If
                    If wv.Is中山間地域_事業所加算 Then
                        If b定期巡回看護加算 Then
                            If wv.Is日割タイプ Then
                                s加算_リスト.Add(c月間スケジュール13_訪問看護.Code中山間地域事業所加算２日割)
                            Else
                                s加算_リスト.Add(c月間スケジュール13_訪問看護.Code中山間地域事業所加算２)
                            End If

                        Else
                            s加算_リスト.Add(c月間スケジュール13_訪問看護.Code中山間地域事業所加算１)
                        End If
                    End If
                    If PropIni.IsDebug_中山間利用者加算設定ダイアログ表示 Then
                        If bIs中山間地域_利用者加算 Then
                            If b定期巡回看護加算 Then
                                If wv.Is日割タイプ Then
                                    s加算_リスト.Add(c月間スケジュール13_訪問看護.Code中山間地域利用者加算２日割)
                                Else
                                    s加算_リスト.Add(c月間スケジュール13_訪問看護.Code中山間地域利用者加算２)
                                End If
                            Else
                                s加算_リスト.Add(c月間スケジュール13_訪問看護.Code中山間地域利用者加算１)
                            End If
                        End If
                    Else
                        If wv.Is中山間地域_利用者加算 Then
                            If b定期巡回看護加算 Then
                                If wv.Is日割タイプ Then
                                    s加算_リスト.Add(c月間スケジュール13_訪問看護.Code中山間地域利用者加算２日割)
                                Else
                                    s加算_リスト.Add(c月間スケジュール13_訪問看護.Code中山間地域利用者加算２)
                                End If

                            Else
                                s加算_リスト.Add(c月間スケジュール13_訪問看護.Code中山間地域利用者加算１)
                            End If
                        End If
                    End If
                ' For these types, as for the day-care and day-rehab cases below, only the user
                ' mountainous-area surcharge applies.
                Case c月間スケジュールBase.enサービス.訪問リハビリテーション, c月間スケジュールBase.enサービス.介護予防_訪問リハビリテーション
                    If PropIni.IsDebug_中山間利用者加算設定ダイアログ表示 Then
                        If bIs中山間地域_利用者加算 Then s加算_リスト.Add(c月間スケジュール14_訪問リハ.Code中山間地域利用者加算)
                    Else
                        If wv.Is中山間地域_利用者加算 Then s加算_リスト.Add(c月間スケジュール14_訪問リハ.Code中山間地域利用者加算)
                    End If
                Case c月間スケジュールBase.enサービス.通所介護
                    If PropIni.IsDebug_中山間利用者加算設定ダイアログ表示 Then
                        If bIs中山間地域_利用者加算 Then s加算_リスト.Add(c月間スケジュール15_通所介護.Code中山間地域利用者加算)
                    Else
                        If wv.Is中山間地域_利用者加算 Then s加算_リスト.Add(c月間スケジュール15_通所介護.Code中山間地域利用者加算)
                    End If
                Case c月間スケジュールBase.enサービス.介護予防_通所介護, c月間スケジュールBase.enサービス.地域密着型介護予防_通所介護
                    If PropIni.IsDebug_中山間利用者加算設定ダイアログ表示 Then
                        If bIs中山間地域_利用者加算 Then
                            If wv.Is日割タイプ Then
                                s加算_リスト.Add(c月間スケジュール65_予防通所介護.Code中山間地域利用者加算_日割)
                            Else
                                s加算_リスト.Add(c月間スケジュール65_予防通所介護.Code中山間地域利用者加算)
                            End If

                        End If
                    Else
                        If wv.Is中山間地域_利用者加算 Then
                            If wv.Is日割タイプ Then
                                s加算_リスト.Add(c月間スケジュール65_予防通所介護.Code中山間地域利用者加算_日割)
                            Else
                                s加算_リスト.Add(c月間スケジュール65_予防通所介護.Code中山間地域利用者加算)
                            End If

                        End If
                    End If
                Case c月間スケジュールBase.enサービス.通所リハビリテーション
                    If PropIni.IsDebug_中山間利用者加算設定ダイアログ表示 Then
                        If bIs中山間地域_利用者加算 Then s加算_リスト.Add(c月間スケジュール16_通所リハ.Code中山間地域利用者加算)
                    Else
                        If wv.Is中山間地域_利用者加算 Then s加算_リスト.Add(c月間スケジュール16_通所リハ.Code中山間地域利用者加算)
                    End If
            End Select

            ' The first row that reaches a key is cloned into the entry. Later rows with the same
            ' key only update the entry's per-slot counts.
            For Each s加算コード As String In s加算_リスト
                Dim li = add特地加算行_データ(list特地加算_リスト1, i_サービス_種類, wv.FK_事業所, s加算コード)
                With li
                    If .請求_データ Is Nothing Then
                        .請求_データ = c請求_基本.Clone完全(wv)
                        With .請求_データ
                            .親データ = wv
                            .サービスコード = s加算コード

                            .Is明細行 = True
                            .Is合計行 = False
                            Dim masterName = ""
                            Dim tanni = 0
                            Dim tanniNote = ""
                            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(d日付関係.当日, (.サービス種類 & .サービスコード), masterName, tanni)
                            .サービス名称 = masterName

                            .割引後単位数 = 0
                            .サービス単位数 = 0
                            .サービス開始_日時 = Nothing
                            .サービス終了_日時 = Nothing
                            .更新キー = ""
                        End With
                    End If

                    ' Option rows leave the counts of an entry untouched.
                    If wv.Isオプション行 Then '(新キッズ)

                    Else

                        ' Counts are only ever raised to 1, never reset. An entry therefore ends
                        ' with count 1 in every slot that any contributing row used. Amounts and
                        ' limit units are zeroed on each pass.
                        For i As en.保険分と公費分 = en.保険分と公費分.保険分 To en.保険分と公費分.公費４
                            If 0 < wv.公費含む回数(i) Then .請求_データ.公費含む回数(i) = 1 '(キッズ)
                            .請求_データ.公費含むサービス単位数_金額(i) = 0
                            .請求_データ.公費含む種類支給限度基準内単位数(i) = 0
                            .請求_データ.公費含む区分支給限度基準内単位数(i) = 0
                            .請求_データ.公費含む区分支給限度対象外_単位数(i) = 0
                        Next
                    End If
                End With
            Next
        Next

        For Each w As 特地加算行_データ In list特地加算_リスト1
            With w
                With .請求_データ
                    If .Is福祉用具 Then
                        Continue For
                    End If


                    If .Is中山間地域_利用者加算 AndAlso .Is日割タイプ Then
                        '日割の場合はスケジュールの日付を加算行に反映する（複数行）
                        Dim s月間提供票D情報 As New cSqlString
                        ' Each day-rate schedule row of the same type and office adds a
                        ' "start,end,days" entry. Rows 0 and 8 of the day list are marked on its
                        ' start day. For example, start 5 and end 12 give " 5,12,8".
                        For Each v In iスケジュール_リスト
                            If .intサービス種類 = v.intサービス種類 AndAlso .FK_事業所 = v.FK_事業所 Then
                                If v.Is日割タイプ Then
                                    s月間提供票D情報.Add(String.Format("{0,2},{1,2},{2}", v.日割_サービス開始日付, v.日割_サービス終了日付, v.日割_サービス終了日付 - v.日割_サービス開始日付 + 1), True)
                                    Dim i開始日付D As Integer = d日付関係.日付D_Int(v.サービス開始_日時)
                                    .日付リスト.サービス日(0, i開始日付D) = 1
                                    .日付リスト.サービス日(8, i開始日付D) = 1
                                End If
                            End If
                        Next
                        ' The total of the third fields goes into day-list slot (0,0). Segments
                        ' 1–10 and 20–25 give 10 + 6 = 16. ReDim Preserve makes sure index 2
                        ' exists even for a short entry.
                        If Not s月間提供票D情報.IsEmpty Then
                            Dim s合計 As Integer = 0
                            For Each sx As String In s月間提供票D情報.List
                                Dim ss() As String = Split(sx, ",")
                                ReDim Preserve ss(2)
                                s合計 += ToInt(ss(2))
                            Next
                            .日付リスト.サービス日(0, 0) = s合計
                        End If
                    End If
                End With
            End With
        Next

        '追加するデータの作成
        Dim new_提供票リスト As New List(Of c請求_基本)
        ' Each source row is copied in order, followed directly by any welfare-equipment transport
        ' surcharge rows built from it.
        For Each w As c請求_基本 In i提供票リスト

            new_提供票リスト.Add(w)

            If w.Is福祉用具 AndAlso w.Is特地加算事業所または中山間地域事業所または中山間地域利用者 AndAlso w.福祉用具用_特地加算のための運搬費 > 0 Then
                Dim s_list第三区分 As New List(Of String)
                ' Each code is "80", "81" or "82" plus characters 3–4 of the source code. A source
                ' code "ABCD" gives "80CD".
                If w.Is特別地域_事業所加算 Then s_list第三区分.Add("80" & Mid(w.サービスコード, 3, 2))
                If w.Is中山間地域_事業所加算 Then s_list第三区分.Add("81" & Mid(w.サービスコード, 3, 2))
                If w.Is中山間地域_利用者加算 Then s_list第三区分.Add("82" & Mid(w.サービスコード, 3, 2))
                For Each s第三区分 In s_list第三区分
                    Dim c = c請求_基本.Clone完全(w)
                    With c
                        ' The note field holds the row's start day number.
                        .摘要 = CStr(d日付関係.日付D_Int(.サービス開始_日時))
                        .サービスコード = s第三区分
                        ' Units are the fee divided by 10 and rounded half up. 81 codes take two
                        ' thirds of that and 82 codes one third, each rounded again. A fee of 1234
                        ' gives 123 units, 82 for an 81 code and 41 for an 82 code.
                        Dim i単位数 As Integer = CInt(Fix(w.福祉用具用_特地加算のための運搬費 / 10 + 0.5))
                        If "81" = Mid(s第三区分, 1, 2) Then
                            i単位数 = CInt(Fix(i単位数 * 2 / 3 + 0.5))
                        ElseIf "82" = Mid(s第三区分, 1, 2) Then
                            i単位数 = CInt(Fix(i単位数 * 1 / 3 + 0.5))
                        End If

                        Dim masterName = ""
                        Dim tanni = 0
                        ' Unlike the other name lookups in this file, this one uses the row's
                        ' start date rather than today's date.
                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(.サービス開始_日時, ToInt(.サービス種類) & .サービスコード, masterName, tanni)
                        .サービス名称 = masterName

                        .サービス単位数 = i単位数

                        ' Only slots where the source row has a positive amount are filled. A fund
                        ' slot whose count differs from the insurance count is rescaled: with 123
                        ' units, insurance count 3 and fund count 2, round(123/3) = 41, and 41 × 2
                        ' = 82.
                        For i As en.保険分と公費分 = en.保険分と公費分.保険分 To en.保険分と公費分.公費４
                            If 0 < w.公費含むサービス単位数_金額(i) Then
                                Dim i物理数 As Integer = .サービス単位数
                                If i <> en.保険分と公費分.保険分 AndAlso w.公費含む回数(0) <> w.公費含む回数(i) Then
                                    Dim i納品数 As Integer = CInt(Fix(i物理数 / w.公費含む回数(0) + 0.5))
                                    i物理数 = i納品数 * w.公費含む回数(i)
                                End If
                                .公費含むサービス単位数_金額(i) = i物理数
                                .公費含む回数(i) = 1
                            End If
                        Next
                    End With
                    new_提供票リスト.Add(c)
                Next
            End If

        Next w

        ' Each collected row is placed right after the last row with the same service type and
        ' office. A collected row inserted earlier for that key also matches, so same-key rows
        ' stay in collection order. Entries with no matching row are not added.
        For Each w As 特地加算行_データ In list特地加算_リスト1
            If w Is Nothing OrElse w.請求_データ Is Nothing Then
                Continue For
            End If
            For i As Integer = new_提供票リスト.Count - 1 To 0 Step -1
                If ToInt(new_提供票リスト(i).サービス種類) = w.intサービス種類 AndAlso new_提供票リスト(i).FK_事業所 = w.FK_事業所 Then
                    If i = new_提供票リスト.Count - 1 Then
                        new_提供票リスト.Add(w.請求_データ)
                    Else
                        new_提供票リスト.Insert(i + 1, w.請求_データ)
                    End If
                    Exit For
                End If
            Next
        Next

        Return new_提供票リスト

    End Function

    '更新 2012/06/02
    Public Function Remake特地加算行_国保連用(ByRef i別表リスト As List(Of c請求_基本)) As List(Of c請求_基本)

        ' Every input row is returned in its original order. Only area surcharge rows are changed.
        Dim ret As New List(Of c請求_基本)

        For Each v明細 As c請求_基本 In i別表リスト
            With v明細
                ' An area surcharge row's amounts are added into the first total row with the same
                ' office and service type. If no total row matches, nothing is added, but the
                ' flags and units below are still set.
                If .Is特地加算行や中山間地域行 Then
                    For Each v合計 As c請求_基本 In i別表リスト
                        With v合計
                            If .Is合計行 AndAlso v明細.FK_事業所 = .FK_事業所 _
                                AndAlso v明細.サービス種類 = .サービス種類 Then
                                For i As en.保険分と公費分 = en.保険分と公費分.保険分 To en.保険分と公費分.公費４
                                    .公費含む区分支給限度対象外_単位数(i) += v明細.公費含む区分支給限度対象外_単位数(i)
                                    .公費含む公費別請求額(i) += v明細.公費含む公費別請求額(i)
                                    .公費含む利用者負担額(i) += v明細.公費含む利用者負担額(i)
                                Next
                                ' These two arrays are summed over fixed indexes 0 to 2 rather
                                ' than over the insurance and fund slot range.
                                For i As Integer = 0 To 2
                                    .公費請求額(i) += v明細.公費請求額(i)
                                    .公費本人負担額(i) += v明細.公費本人負担額(i)
                                Next
                                .費用総額 += v明細.費用総額
                                .保険給付額 += v明細.保険給付額
                                .利用者負担額_保険対象分 += v明細.利用者負担額_保険対象分
                                Exit For
                            End If
                        End With
                    Next
                    .Is合計行 = False
                    .Is明細行 = True

                    ' Units are taken from the slot 0 amount. Each slot with a positive amount
                    ' gets a count of 1.
                    .サービス単位数 = .公費含むサービス単位数_金額(0)

                    For i As en.保険分と公費分 = en.保険分と公費分.保険分 To en.保険分と公費分.公費４
                        If .公費含むサービス単位数_金額(i) > 0 Then
                            .公費含む回数(i) = 1
                        End If
                    Next
                End If
            End With
            ret.Add(v明細)
        Next

        Return ret

    End Function

    ''' <summary>
    ''' Passes the three lists directly to c単位数管理DB_データ.Makeサービス種類別単位数リスト_初期化 and does no work of
    ''' its own.
    ''' </summary>
    Public Sub Makeサービス種類別単位数リスト初期化(ByRef i月間スケジュールDB_リスト As List(Of c月間DB_データ), ByRef i月単位情報 As c請求_月単位情報, ByRef i単位数管理_リスト As System.Collections.Generic.List(Of c単位数管理DB_データ))

        c単位数管理DB_データ.Makeサービス種類別単位数リスト_初期化(i月間スケジュールDB_リスト, i月単位情報, i単位数管理_リスト)

    End Sub


End Class
