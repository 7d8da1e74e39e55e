''' <summary>
''' Builds one user's printable monthly service-schedule calendar page as an ordered list of print
''' cells. printカレンダ first calls makeCalendarData, which clears the shared grid mCalendarData and
''' fills it from the user's scheduled billing records (and, under a debug setting, from medical
''' home-nursing monthly plans). It then calls printCalendarPersonal, which reads only that grid to
''' lay out the title, weekday header, a six-week grid of day boxes, holidays, footnote, facility
''' block and a bottom list of period services. editContents turns one grid entry into a time line
''' and a name line for a day box. The grid must be filled before layout, because every day box
''' reads from it.
''' </summary>
Public Class c印刷_カレンダ
    ''' <summary>
    ''' Shared between the fill and layout steps. The first index is the day of month 1–31; row 0 is
    ''' read at the end of layout as entries before the month's first day. Column 0 holds the
    ''' per-day summary (IsNyusyo, serviceMeisyo, FromDate/ToDate), and columns 1–16 hold individual
    ''' entries keyed by serviceSyurui. Slot (0,0) also serves as the object on which AddData is
    ''' called, with the whole grid passed in.
    ''' </summary>
    Dim mCalendarData(31, 16) As c印刷_データ_カレンダ

    ''' <summary>
    ''' Each call builds a fresh list pAll, so every user gets an independent page list. pAll is
    ''' never empty here, because printCalendarPersonal adds the era cell before anything else, so
    ''' Item(0) is safe to read. That first cell carries the prefix/Suffix tags. When a dictionary
    ''' is supplied, the same list object becomes the key for a 予定カレンダー/本表 GroupKey, and
    ''' Dictionary.Add cannot collide because pAll is new on every call.
    ''' </summary>
    Sub printカレンダ(ByVal i請求_利用者情報 As c請求_利用者情報, ByVal pAllDataList As List(Of List(Of c印刷_Cell)), ByVal groupKeysBy印刷CellList As Dictionary(Of List(Of c印刷_Cell), c印刷_利用提供票_別表.GroupKey))
        ' Must run before printCalendarPersonal, which reads mCalendarData for every day box and
        ' for the bottom list.
        Call makeCalendarData(i請求_利用者情報)
        Dim pAll As New List(Of c印刷_Cell)
        printCalendarPersonal(i請求_利用者情報, pAll)
        Dim pBody1 As c印刷_Cell = pAll.Item(0)
        If pBody1 IsNot Nothing Then
            pBody1.prefix = "0000000000"
            pBody1.Suffix = "Calendar"
        End If

        pAllDataList.Add(pAll)
        If groupKeysBy印刷CellList IsNot Nothing Then
            Dim gKey As c印刷_利用提供票_別表.GroupKey = New c印刷_利用提供票_別表.GroupKey(i請求_利用者情報, c印刷_利用提供票_別表.帳票種別.予定カレンダー, _
                                                                  c印刷_利用提供票_別表.表種別.本表, Nothing, Nothing, Nothing)
            groupKeysBy印刷CellList.Add(pAll, gKey)
        End If
    End Sub

    ''' <summary>
    ''' Fills mCalendarData from 予定_提供票リスト, one AddData call per scheduled day of each record, or
    ''' one call per record for welfare equipment. Period start and end days are computed for
    ''' initial-addition, period, information-provision and terminal-care rows. Display names for
    ''' non-insurance services come from the cache. Small-multifunction and type-76 sub-kinds are
    ''' chosen before each call.
    ''' </summary>
    Private Sub makeCalendarData(i請求_利用者情報 As c請求_利用者情報)
        ' Declared once for the whole method and reset for each scheduled day below, so a record
        ' matching none of the branches stays 未定義.
        Dim w小規模多機能サービス種別 As en.小規模多機能サービス種別 = en.小規模多機能サービス種別.未定義

        Dim i, j As Integer
        ' Every slot of the 32×17 grid gets a new object, so nothing from a previous user
        ' survives. Later reads such as mCalendarData(d, 0).IsNyusyo also never meet Nothing.
        For i = 0 To 31
            For j = 0 To 16
                mCalendarData(i, j) = New c印刷_データ_カレンダ
            Next
        Next
        For Each s1 As c請求_基本 In i請求_利用者情報.予定_提供票リスト
            With s1
                Dim intサービス種類 As Integer = fc.ToInt(.サービス種類, False)
                Dim txtServiceShubetuName As String = c請求_基本.Getサービス種類名称(intサービス種類, en.Getサービス種類名称_オプション.番号つき)
                Dim dtFrom, dtTo As DateTime
                Dim dtHenkouFrom As Date
                Dim dtSyuryou As Date

                ' Option, special-area/mountain, staff-treatment-improvement and night-visit basic
                ' rows are never put on the calendar.
                If .Isオプション行 Then
                    Continue For
                ElseIf .Is特地加算行や中山間地域行 Then
                    Continue For
                ElseIf .Is介護職員処遇改善加算行 Then
                    Continue For
                ElseIf .Is夜間訪問_基本_スケジュール Then
                    Continue For
                ' Welfare equipment is added once with the record's own start and end date-times,
                ' not once per scheduled day.
                ElseIf .Is福祉用具 = True Then

                    dtFrom = .サービス開始_日時
                    dtTo = .サービス終了_日時

                    Call mCalendarData(0, 0).AddData(mCalendarData, dtFrom, dtTo, txtServiceShubetuName, .サービスコード, .サービス名称, .サービス名称, DateTime.MinValue, DateTime.MinValue, False, "", "", en.小規模多機能サービス種別.未定義, False, c印刷_データ_カレンダ.訪問介護看護_サービス内容.不明)

                Else
                    Dim wPrevServiceDay As Integer = 0
                    Dim d As Integer
                    For d = 1 To 31

                        ' Only days whose value in row 8 of サービス日 is above zero produce an entry.
                        ' Row 8 is read for every record.
                        If .日付リスト.サービス日(8, d) > 0 Then
                            If mCalendarData(0, 0) Is Nothing Then
                                mCalendarData(0, 0) = New c印刷_データ_カレンダ
                            End If
                            ' The date is built as text from the start's year-month, the loop day
                            ' and the start time, then converted implicitly to Date on assignment.
                            dtFrom = fc.d日付関係.和暦YM(.サービス開始_日時, False) & d & "日 " & fc.d日付関係.時間HM(.サービス開始_日時, False)
                            ' An end time earlier than the start means the service runs past
                            ' midnight. For example, 22:00 to 06:00 compares "22:00" > "06:00", so
                            ' dtTo becomes the following day's date plus " 06:00". Otherwise dtTo
                            ' stays on the same day.
                            If fc.d日付関係.時間HM(dtFrom, False) > fc.d日付関係.時間HM(.サービス終了_日時, False) Then
                                dtTo = fc.d日付関係.西暦YMD(fc.d日付関係.翌日または前日(dtFrom, 1)) & " " & fc.d日付関係.時間HM(.サービス終了_日時, False)
                            Else
                                dtTo = fc.d日付関係.西暦YMD(dtFrom) & " " & fc.d日付関係.時間HM(.サービス終了_日時, False)
                            End If
                            '情報提供療養費、ターミナルケア療養費の場合は開始日と終了日を出力する
                            dtHenkouFrom = Nothing
                            dtSyuryou = Nothing
                            ' For period-type rows the start and end of a run are attached only to
                            ' its first day. Take scheduled days 3, 4 and 5 with day 6 free. At d
                            ' = 3, wPrevServiceDay is 0, so dtHenkouFrom is day 3 and the forward
                            ' scan stops at wDay = 5 because day 6 is 0, giving dtSyuryou = day 5.
                            ' Days 4 and 5 pass Nothing for both values.
                            If .Is地域密着型_7X_初期加算行 OrElse .Is期間あり_スケジュール OrElse mAdo_Welnolio.Is医療_情報提供療養費スケジュール(.サービスコード) OrElse mAdo_Welnolio.Is医療_ターミナルケア療養費スケジュール(.サービスコード) Then
                                If wPrevServiceDay = 0 Then
                                    dtHenkouFrom = fc.d日付関係.和暦YM(.サービス開始_日時, False) & d & "日"

                                    Dim wDay As Integer
                                    For wDay = d To 31
                                        ' Stops the scan at day 31 without looking at day 32, so a
                                        ' run reaching the month's end ends on 31.
                                        If wDay = 31 Then
                                            'wDayが31の場合は強制的にwDayを終了日とする
                                            dtSyuryou = fc.d日付関係.和暦YM(.サービス開始_日時, False) & wDay & "日"
                                        Else
                                            If .日付リスト.サービス日(8, wDay + 1) = 0 Then
                                                dtSyuryou = fc.d日付関係.和暦YM(.サービス開始_日時, False) & wDay & "日"
                                                Exit For
                                            End If
                                        End If
                                    Next
                                End If
                            End If

                            Dim txtServiceMeisyo As String = .サービス名称
                            ' A non-insurance row uses the cached charge name instead of the
                            ' service name. When the cache reports ev, the day is skipped
                            ' entirely.
                            If .Is保険外サービス Then
                                Dim rec保険外サービス情報 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(.保険外コード)
                                If rec保険外サービス情報.ev Then
                                    'データがないレコードの場合
                                    GoTo Next_s1
                                End If
                                txtServiceMeisyo = rec保険外サービス情報.課金名称
                            End If
                            w小規模多機能サービス種別 = en.小規模多機能サービス種別.未定義
                            ' Only in the authenticated small-multifunction edition. The first
                            ' matching of 通い, 訪問介護, 宿泊 or 初期加算 wins. The separate nursing check
                            ' below then overrides any of them.
                            If fc.Is小規模多機能版_認証済み Then
                                If .Is小規模多機能_提供票ビュー用_サービス種別_通い Then
                                    w小規模多機能サービス種別 = en.小規模多機能サービス種別.通所
                                ElseIf .Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 Then
                                    w小規模多機能サービス種別 = en.小規模多機能サービス種別.訪問
                                ElseIf .Is小規模多機能_提供票ビュー用_サービス種別_宿泊 Then
                                    w小規模多機能サービス種別 = en.小規模多機能サービス種別.宿泊
                                ElseIf .Is小規模多機能_初期加算の期間_スケジュール Then
                                    w小規模多機能サービス種別 = en.小規模多機能サービス種別.初期加算
                                End If
                                If .Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 Then
                                    w小規模多機能サービス種別 = en.小規模多機能サービス種別.複合型サービス_訪問看護
                                End If
                            End If

                            '訪問介護看護の場合はサービス内容を印刷する

                            Dim w訪問介護看護_サービス内容 As c印刷_データ_カレンダ.訪問介護看護_サービス内容 = c印刷_データ_カレンダ.訪問介護看護_サービス内容.不明
                            ' For type 76, the monthly plan entry is matched on type, facility,
                            ' identical HH:MM start and end, and a start day equal to d. The first
                            ' match decides the content, and entries for other days with the same
                            ' times are passed over.
                            If 76 = .intサービス種類 Then
                                For Each m月間DB_データ As c月間DB_データ In i請求_利用者情報.DB月間プラン_リスト
                                    If s1.intサービス種類 = m月間DB_データ.Intサービス種類 _
                                    AndAlso s1.FK_事業所 = m月間DB_データ.FK_サービス事業所 _
                                    AndAlso fc.d日付関係.時間HM(s1.サービス開始_日時, False) = fc.d日付関係.時間HM(m月間DB_データ.サービス開始日時, False) _
                                    AndAlso fc.d日付関係.時間HM(s1.サービス終了_日時, False) = fc.d日付関係.時間HM(m月間DB_データ.サービス終了日時, False) Then
                                        If d = fc.d日付関係.日付D_Int(m月間DB_データ.サービス開始日時) Then

                                            ' "随時対応" is tested first because it also contains
                                            ' "随時", which would otherwise be classed as a 随時
                                            ' visit. Within the nursing and care branches, "随時"
                                            ' selects a 随時 visit and anything else selects 定期巡回.
                                            If 0 < InStr(m月間DB_データ.対象_7X_小規模多機能_サービス種別, "随時対応") Then
                                                w訪問介護看護_サービス内容 = c印刷_データ_カレンダ.訪問介護看護_サービス内容.随時対応
                                            ElseIf m月間DB_データ.対象_76_訪問介護看護_看護サービス = True Then
                                                If 0 < InStr(m月間DB_データ.対象_7X_小規模多機能_サービス種別, "随時") Then
                                                    w訪問介護看護_サービス内容 = c印刷_データ_カレンダ.訪問介護看護_サービス内容.随時訪問_看護サービス
                                                Else
                                                    w訪問介護看護_サービス内容 = c印刷_データ_カレンダ.訪問介護看護_サービス内容.定期巡回_看護サービス
                                                End If
                                            Else
                                                If 0 < InStr(m月間DB_データ.対象_7X_小規模多機能_サービス種別, "随時") Then
                                                    w訪問介護看護_サービス内容 = c印刷_データ_カレンダ.訪問介護看護_サービス内容.随時訪問_介護サービス
                                                Else
                                                    w訪問介護看護_サービス内容 = c印刷_データ_カレンダ.訪問介護看護_サービス内容.定期巡回_介護サービス
                                                End If
                                            End If
                                            Exit For
                                        End If
                                    End If
                                Next
                            End If

                            ' The initial-addition flag is true for small-multifunction
                            ' initial-addition periods and for 7X initial-addition rows.
                            ' txtServiceMeisyo carries the charge name when one was looked up
                            ' above.
                            Call mCalendarData(0, 0).AddData(mCalendarData, dtFrom, dtTo, txtServiceShubetuName, _
                                                             .サービスコード, .サービス名称, "17syurui?", dtHenkouFrom, dtSyuryou, (.Is小規模多機能_初期加算の期間_スケジュール OrElse .Is地域密着型_7X_初期加算行), _
                                                             txtServiceMeisyo, "", w小規模多機能サービス種別, _
                                                             False, _
                                                             w訪問介護看護_サービス内容)
                        End If
                        ' Recorded for every day, scheduled or not, so a day is treated as a run
                        ' start only when the day before had no service.
                        wPrevServiceDay = .日付リスト.サービス日(8, d)
Next_s1:
                    Next d
                End If
            End With
        Next s1
        ' Runs only under a debug setting. It adds medical home-nursing entries from the monthly
        ' plan using the medical sub-record's own start and end, and passes True in the flag
        ' position where every other call passes False.
        If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
            '訪問看護サービス
            For Each m月間DB_データ As c月間DB_データ In i請求_利用者情報.DB月間プラン_リスト
                If mAdo_Welnolio.Is医療訪問看護_サービスコード(m月間DB_データ.対象_サービスコード) Then
                    If m月間DB_データ._医療_月間DB_データ IsNot Nothing Then
                        If m月間DB_データ.対象_サービスコード = c月間スケジュール13_訪問看護.Code医療_訪問看護情報提供療養費 OrElse m月間DB_データ.対象_サービスコード = c月間スケジュール13_訪問看護.Code医療_訪問看護ターミナルケア療養費 Then
                            'スケジュール入力の場合、この処理は不要
                            'mCalendarData(0,0).AddDataに２回目を追加すると　セル幅が2倍になってしまう
                            Continue For
                        End If
                        ' The nursing entry is added through slot (0,0) with the whole grid, like
                        ' every other entry.
                        If mCalendarData(0, 0) Is Nothing Then
                            mCalendarData(0, 0) = New c印刷_データ_カレンダ
                        End If
                        With m月間DB_データ._医療_月間DB_データ
                            Call mCalendarData(0, 0).AddData(mCalendarData, .サービス開始日時, .サービス終了日時, m月間DB_データ.対象_サービス種類, _
                                                             m月間DB_データ.対象_サービスコード, m月間DB_データ.対象_サービスコード名称, "", DateTime.MinValue, DateTime.MinValue, False, "", "", en.小規模多機能サービス種別.未定義, True, c印刷_データ_カレンダ.訪問介護看護_サービス内容.不明)
                        End With
                    End If
                End If
            Next m月間DB_データ
        End If
    End Sub

    ''' <summary>
    ''' Lays out the page in absolute coordinates by appending cells to pd in drawing order. Several
    ''' positions are remembered as indices into pd (CellCount, 日付y, firstWDx), and the code relies
    ''' on pd.Count - 1 being the cell just created or copied, so cells must not be inserted out of
    ''' order. Column widths derive from y1_Base, row heights from pHight1, and mCalendarData
    ''' supplies every day's content.
    ''' </summary>
    Private Sub printCalendarPersonal(ByVal i請求_利用者情報 As c請求_利用者情報, ByVal pd As List(Of c印刷_Cell))
        Dim mTitle(0) As String

        Dim ColorOnDay As System.Drawing.Color = System.Drawing.Color.FromArgb(212, 212, 212)

        Dim 年Body1 As c印刷_Cell
        Dim y As Integer
        Dim i, j As Integer
        Dim youbi() As String
        Dim firstWDx As Integer
        Dim firstWDx_y As Integer
        Dim 日付startDay As Date

        Dim 日付y As Integer
        Dim x As Integer
        Dim wDayB, PenWidth, CellCount, dataCount, serviceCount, dataIndex As Integer
        Dim calendarbody(0) As String
        Dim wContents() As String
        Dim bodyHeight, y訪問介護, y点丸目 As Integer
        Dim wDay1, wDay2 As Integer

        Dim bTmpCol As Boolean
        Dim bInMonth As Boolean
        Dim strHatu As Single

        Dim y1_Base As Integer

        '左上の位置
        y1_Base = 2770
        ' Left position of the bottom list of period services.
        y = 800

        bodyHeight = 1620
        y訪問介護 = 30
        y点丸目 = 0

        Dim 年c1 As c印刷_Cell
        Dim 年c As c印刷_Cell

        年Body1 = New c印刷_Cell
        pd.Add(年Body1)

        With 年Body1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = True
            .FrameBold = 0
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            ' The era cell shows characters 1–2 of the year text. The next cell shows characters
            ' 3–4 in a larger font, then 年, characters 6–7 of the year-month text, and 月.
            .Text1 = Mid(fc.d日付関係.和暦Y(PropRes.DlgPrintTaisyoNengetu, False), 1, 2)
            .left = 500
            .top = 60
            .height = 0
            .width = 100
        End With
        年c1 = 年Body1
        '年
        年Body1 = 年Body1.CellCopy(年Body1, pd, en.印刷セル_コピー方向.右, 1)
        With 年Body1
            .FontName = "Times New Roman"
            .Fontsize = 21
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .top = 75
            .height = 0
            .width = 110
            .Text1 = Mid(fc.d日付関係.和暦Y(PropRes.DlgPrintTaisyoNengetu, False), 3, 2)
            ' x holds the right edge of the cell just placed, so each following title cell starts
            ' where the previous one ends.
            x = .left + .width
        End With
        年c = 年Body1
        年Body1 = 年Body1.CellCopy(年c1, pd, en.印刷セル_コピー方向.右, 1)
        With 年Body1
            .Text1 = "年"
            .left = x
            .width = 50
            x = .left + .width
        End With

        '月

        年Body1 = 年Body1.CellCopy(年c, pd, en.印刷セル_コピー方向.右, 1)
        With 年Body1
            .Text1 = Mid(fc.d日付関係.和暦YM(PropRes.DlgPrintTaisyoNengetu, False), 6, 2)
            .left = x
            x = .left + .width
        End With

        年Body1 = 年Body1.CellCopy(年c1, pd, en.印刷セル_コピー方向.右, 1)

        With 年Body1
            .Text1 = "月"
            .left = x
            .width = 50
            x = .left + .width
        End With

        年Body1 = New c印刷_Cell
        pd.Add(年Body1)


        With 年Body1
            .FontName = "ＭＳ ゴシック"

            .Fontsize = 15
            ' Names longer than 8 characters drop from 15 pt to 12 pt so the title line stays
            ' within the page width.
            If Len(i請求_利用者情報.氏名) > 8 Then
                .Fontsize = 12
            End If
            .FontBold = True
            .Text1 = "  " & i請求_利用者情報.氏名 & " 様 "
            If PropRes.IsServiceJigyosyoMode Then
                .Text1 = .Text1 & "提供"
            End If
            .Text1 = .Text1 & "サービス予定カレンダー"

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = x
            .top = 年c1.top
            .height = 0
            .width = 0
        End With

        '作成

        年Body1 = New c印刷_Cell
        pd.Add(年Body1)


        With 年Body1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FrameBold = 0
            ' Uses the chosen print date, or today when that date is null.
            .Text1 = fc.d日付関係.和暦YMD(IIf(mAdo.isNullDate(PropRes.DlgPrintDate), fc.d日付関係.当日(), PropRes.DlgPrintDate), False) & " 作成"

            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = y1_Base
            .top = 65
            .height = 0
            .width = 0
            .NoFrame = True
        End With


        ' Column width is a seventh of the right edge: Fix(2770 / 7) = 395, so seven columns span
        ' 2765.
        PenWidth = CInt(Fix(y1_Base / 7))

        Dim pHight1 As Integer

        '曜日(月矢印05 25 12 横にする場合）

        pHight1 = 270
        dataCount = 2

        wDay1 = fc.d日付関係.西暦Y_Int(PropRes.DlgPrintTaisyoNengetu)
        wDay2 = fc.d日付関係.西暦M_Int(PropRes.DlgPrintTaisyoNengetu)

        日付startDay = DateSerial(wDay1, wDay2, 1)
        ' Steps back one day at a time until DatePart reports weekday 1, so the grid starts on the
        ' Sunday on or before the 1st. DateSerial with day 0 rolls into the previous month. For a
        ' month starting on Wednesday, the loop steps back three days.
        Do Until 1 = DatePart("w", 日付startDay)
            日付startDay = DateSerial(fc.d日付関係.西暦Y_Int(日付startDay), fc.d日付関係.西暦M_Int(日付startDay), fc.d日付関係.日付D_Int(日付startDay) - 1)
        Loop
        ReDim youbi(0)
        ' Index 0 is a placeholder, so indexes 1–7 run Sunday to Saturday. Sunday is drawn red,
        ' index 7 blue and the rest black.
        youbi = Split(" /日曜日/月曜日/火曜日/水曜日/木曜日/金曜日/土曜日", "/")
        y訪問介護 = 70
        年Body1 = New c印刷_Cell
        pd.Add(年Body1)
        With 年Body1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = youbi(1)
            .FontColor = Color.Red
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FrameBold = dataCount
            .left = 0
            .top = y訪問介護
            .height = 50
            .width = PenWidth
            ' Index of the Sunday header cell. The first grid row is copied below it.
            CellCount = pd.Count - 1
        End With

        For i = 2 To UBound(youbi)

            年Body1 = 年Body1.CellCopy(年Body1, pd, en.印刷セル_コピー方向.右, 1)
            With 年Body1
                .Text1 = youbi(i)
                .FrameBold = dataCount
                If i = 7 Then
                    .FontColor = Color.Blue
                Else
                    .FontColor = Color.Black
                End If

            End With
        Next

        bTmpCol = False

        ' Six rows of seven days. A month needs at most 37 cells: a start offset of 6 plus 31 days
        ' ends at cell 37, which is row 6, column 2. That is why row 6 can give columns 3–7 to the
        ' footer.
        For j = 1 To 6

            For i = 1 To 7

                ' Column 1 is copied below the previous row's column-1 frame, tracked by 日付y.
                ' Other columns are copied to the right of the previous day's frame, tracked by
                ' firstWDx.
                If j = 1 And i = 1 Then
                    年c = pd(CellCount)
                    年Body1 = 年Body1.CellCopy(年c, pd, en.印刷セル_コピー方向.下, 1)

                    With 年Body1
                        .height = pHight1
                        .FrameBold = dataCount
                        日付y = pd.Count - 1
                    End With
                ElseIf i = 1 Then
                    年c = pd(日付y)
                    年Body1 = 年Body1.CellCopy(年c, pd, en.印刷セル_コピー方向.下, 1)
                    With 年Body1
                        .FrameBold = dataCount
                        日付y = pd.Count - 1
                    End With
                Else

                    年c = pd(firstWDx)
                    年Body1 = 年Body1.CellCopy(年c, pd, en.印刷セル_コピー方向.右, 1)
                    年Body1.FrameBold = dataCount
                    ' Row 6, column 3 is widened five times to cover columns 3–7 and becomes the
                    ' footer area. The footnote, facility address and facility name go there. Exit
                    ' For then ends the grid, since j = 6 is the last row.
                    If j = 6 And i = 3 Then
                        年Body1.width = 年Body1.width * 5
                        年Body1 = 年Body1.CellCopy(年Body1, pd, en.印刷セル_コピー方向.下, 1)
                        With 年Body1
                            .FontName = "ＭＳ ゴシック"
                            .Fontsize = 8
                            .FontBold = False
                            .FontColor = Color.Black
                            .height = 0
                            .top = 1500
                            .left = 2770
                            .width = 0
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                            If fc.Is小規模多機能版_認証済み Then
                                ' bTmpCol was set while drawing earlier days whose label contained
                                ' 初期加算 or 定期巡回. Every in-month day lies before this cell, so the
                                ' flag already covers the whole month. Without it, the
                                ' small-multifunction edition prints no note and others print the
                                ' 通院乗降 note.
                                If bTmpCol Then
                                    .left = 2770 - 30
                                    .Text1 = "※初期加算とは、基本的サービスをご利用されて" & vbCrLf & _
                                        "　から３０日間算定ができる加算となります。"
                                Else
                                    .Text1 = ""
                                End If
                            Else
                                If bTmpCol Then
                                    .left = .left - 30
                                    .Text1 = "※初期加算とは、基本的サービスをご利用されて" & vbCrLf & _
                                        "　から３０日間算定ができる加算となります。"
                                Else
                                    .Text1 = " ※通院乗降の場合は開始時間のみ印刷されます。"
                                End If

                            End If

                            .NoFrame = True
                        End With

                        ' Facility key chosen by whether the user's insurance is 予防.
                        Dim iServiceJigyosyoFk As Integer = 43
                        If i請求_利用者情報.保険証情報.Is予防 Then
                            iServiceJigyosyoFk = 46
                        End If

                        Dim 担当者_住所_郵便番号 As String = ""
                        Dim 担当者_住所_都道府県 As String = ""
                        Dim 担当者_住所_市区町村 As String = ""
                        Dim 担当者_住所_その他 As String = ""
                        Dim 担当者_住所_その他2 As String = ""
                        Dim 担当者_TEL As String = ""
                        Dim 担当者_FAX As String = ""
                        Dim 担当者_個別事業所名 As String = ""
                        Dim recサービス事業所 As cCashJigyosyo = Nothing

                        ' In 居宅支援 mode the address always comes from the facility found through
                        ' the authenticated list. Otherwise the facility is looked up from the
                        ' own-facility number, and its fields are copied only when the calendar
                        ' facility-name setting is on, leaving them empty when it is off.
                        If fc.Is居宅支援モード Then
                            recサービス事業所 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(iServiceJigyosyoFk))
                            担当者_住所_郵便番号 = recサービス事業所.住所_郵便番号
                            担当者_住所_都道府県 = recサービス事業所.住所_都道府県
                            担当者_住所_市区町村 = recサービス事業所.住所_市区町村
                            担当者_住所_その他 = recサービス事業所.住所_その他
                            担当者_住所_その他2 = recサービス事業所.住所_その他2
                            担当者_TEL = recサービス事業所.TEL
                            担当者_FAX = recサービス事業所.FAX
                            担当者_個別事業所名 = recサービス事業所.GetKobetuMeisyo(iServiceJigyosyoFk)
                        Else
                            Dim txt自社事業所NO As String = ""
                            Dim txt自社事業所FK_事業所 As String = ""
                            mCashManager.mJisyaJoho.Get_New_JikoJigyosyoNo(iServiceJigyosyoFk, txt自社事業所NO, txt自社事業所FK_事業所)
                            recサービス事業所 = mCashManager.Get_サービス事業所情報_PK_Key(txt自社事業所FK_事業所)
                            If PropIni.Is印刷_提供モード_カレンダー事業所名印刷 Then
                                担当者_住所_郵便番号 = recサービス事業所.住所_郵便番号
                                担当者_住所_都道府県 = recサービス事業所.住所_都道府県
                                担当者_住所_市区町村 = recサービス事業所.住所_市区町村
                                担当者_住所_その他 = recサービス事業所.住所_その他
                                担当者_住所_その他2 = recサービス事業所.住所_その他2
                                担当者_TEL = recサービス事業所.TEL
                                担当者_FAX = recサービス事業所.FAX
                                担当者_個別事業所名 = recサービス事業所.GetKobetuMeisyo(iServiceJigyosyoFk)
                            End If
                        End If


                        年Body1 = New c印刷_Cell
                        pd.Add(年Body1)
                        With 年Body1
                            .FontName = "ＭＳ ゴシック"
                            .Fontsize = 9
                            .FontBold = False


                            Dim sAns As String() = fc.s文字関係.住所_2行分の編集(Trim("〒" & 担当者_住所_郵便番号), 担当者_住所_都道府県, 担当者_住所_市区町村, 担当者_住所_その他, 担当者_住所_その他2, 29, False)

                            ' A postal code that is empty leaves only "〒", which is blanked
                            ' instead of printed alone.
                            If "〒" = Trim(sAns(0)) Then
                                sAns(0) = ""
                            End If

                            ' With a single address line, it goes in Text2 so it sits on the lower
                            ' line. TEL and FAX go in Text3, with each label printed only when its
                            ' value is non-empty.
                            If sAns(1) <> "" Then
                                .Text1 = sAns(0)
                                .Text2 = sAns(1)
                            Else
                                .Text2 = sAns(0)
                            End If

                            .Text3 = ""

                            If "" <> 担当者_TEL Then
                                .Text3 &= "TEL:" & 担当者_TEL & "    "
                            End If
                            If "" <> 担当者_FAX Then
                                .Text3 &= "FAX:" & 担当者_FAX
                            End If


                            .left = 1800
                            .height = 30
                            .top = 1656
                            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                            .NoFrame = True

                        End With


                        年Body1 = New c印刷_Cell
                        pd.Add(年Body1)
                        With 年Body1
                            .FontName = "ＭＳ ゴシック"
                            .Fontsize = 12
                            .FontBold = True
                            .Text1 = 担当者_個別事業所名
                            '２行目が出ない
                            If 22 < Len(.Text1) Then
                                mTitle = m印刷処理.MakeSentence(担当者_個別事業所名, 22, vbCrLf, False)
                                ReDim Preserve mTitle(3)
                                .Text1 = mTitle(1)
                                .Text2 = mTitle(2)
                                If mTitle(3) <> "" Then
                                    .FontName = "ＭＳ ゴシック"
                                    .Fontsize = 10
                                    mTitle = m印刷処理.MakeSentence(担当者_個別事業所名, 26, vbCrLf, False)
                                    .Text1 = mTitle(1)
                                    .Text2 = mTitle(2)
                                End If
                            End If

                            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                            .NoFrame = True

                            .left = 1750
                            .height = 40
                            .top = 1576
                        End With

                        Exit For
                    End If
                End If

                年c1 = 年Body1
                ' Days from the neighbouring months are still drawn but get no service content.
                bInMonth = fc.d日付関係.西暦M_Int(日付startDay) = fc.d日付関係.西暦M_Int(PropRes.DlgPrintTaisyoNengetu)

                ' Index of this day's frame cell. The day-number cell is appended directly after
                ' it, at firstWDx + 1.
                firstWDx = pd.Count - 1
                firstWDx_y = 年Body1.top
                '見出し
                年Body1 = 年Body1.CellCopy(年Body1, pd, en.印刷セル_コピー方向.下, 1)
                With 年Body1

                    Dim firstWdayStartY As Integer

                    ' PenWidth is reused here as a line height. With a 270 frame it is Fix(270 /
                    ' 7) = 38, and the number cell becomes 270 − 190 = 80 high. The 38 also spaces
                    ' the three-or-more service lines.
                    PenWidth = CInt(Fix(.height / 7))
                    .height = .height - (PenWidth * 5)

                    firstWdayStartY = firstWDx_y + 2
                    .top = firstWdayStartY
                    .left = .left
                    .width = .width
                    .FontName = "Times New Roman"
                    .Fontsize = 18

                    .FontBold = True

                    .Text1 = " " & fc.d日付関係.日付D_Int(日付startDay)

                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .FrameBold = 0
                    .NoFrame = True
                    .BackColor = Color.FromArgb(0, 0, 0, 0)


                    If bInMonth Then
                        ' Days covered by a period in column 0 get a gray background behind the
                        ' number.
                        If mCalendarData(fc.d日付関係.日付D_Int(日付startDay), 0).IsNyusyo Then
                            .BackColor = ColorOnDay
                        End If
                        年Body1 = 年Body1.CellCopy(年Body1, pd, en.印刷セル_コピー方向.同位置, 1)
                        ' This inner With works on the new label cell. The outer With was bound
                        ' when it was entered, so the colour settings after it still apply to the
                        ' day-number cell.
                        With 年Body1

                            .FontName = "ＭＳ ゴシック"
                            .Fontsize = 6
                            .FontColor = Color.Black
                            .NoFrame = True
                            .BackColor = Color.FromArgb(0, 0, 0, 0)
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

                            .Text1 = mCalendarData(fc.d日付関係.日付D_Int(日付startDay), 0).serviceMeisyo & " "
                            .height = .height - 10
                            If fc.Is小規模多機能版_認証済み Then
                                If 0 < InStr(.Text1.TrimEnd, "(初期加算)") Then
                                    .Fontsize = 9
                                    bTmpCol = True
                                End If
                            End If
                            ' Any 定期巡回 label is replaced by a fixed initial-addition text, and the
                            ' footnote flag is set.
                            If 0 < InStr(mCalendarData(fc.d日付関係.日付D_Int(日付startDay), 0).serviceMeisyo, "定期巡回") Then
                                .Text1 = "定期巡回(初期加算) "
                                bTmpCol = True
                            End If
                        End With
                    Else
                        ' Out-of-month numbers are drawn at 10 pt instead of 18 pt.
                        .FontColor = Color.Black
                        .Fontsize = 10
                    End If
                    ' Index 1 or less is red and 7 is blue, matching the header's first and last
                    ' columns.
                    If fc.d日付関係.曜日_Index(日付startDay, True) <= 1 Then

                        .FontColor = Color.Red

                    ElseIf (fc.d日付関係.曜日_Index(日付startDay, True) = 7) Then
                        .FontColor = Color.Blue
                    Else
                        .FontColor = Color.Black
                    End If


                    ' Holiday names start 240 units left of the box's right edge.
                    strHatu = .left + .width - 240
                End With

                '祝日
                年Body1 = 年Body1.CellCopy(年c1, pd, en.印刷セル_コピー方向.同位置, 1)

                ' The frame copy turns red, and a name cell of at most 8 characters sits 10 units
                ' above it, two line heights tall.
                If mCashManager.Holiday.IsHoliday(日付startDay) Then
                    年Body1.FontColor = Color.Red
                    firstWDx_y = 年Body1.top - 10
                    年Body1 = New c印刷_Cell
                    pd.Add(年Body1)

                    With 年Body1
                        .FontColor = Color.Red
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 8
                        .Text1 = Mid(mCashManager.Holiday.GetHolidayName(日付startDay), 1, 8)
                        .NoFrame = True
                        .left = strHatu
                        .top = firstWDx_y
                        .height = PenWidth * 2
                    End With
                End If

                年c = pd(firstWDx + 1)
                年Body1 = 年Body1.CellCopy(年c, pd, en.印刷セル_コピー方向.下, 1)

                ' A zero-height line cell under the day number separates it from the service
                ' lines. It is 4 units wider so it meets the neighbouring frames.
                With 年Body1
                    .FontColor = Color.Black
                    .AttrLine = True
                    .height = 0
                    .width = .width + 4
                End With

                If bInMonth Then
                    ReDim wContents(0)
                    wDayB = fc.d日付関係.日付D_Int(日付startDay)
                    If mCalendarData(wDayB, 0).IsNyusyo Then
                        ' A period is listed at the bottom only on its first day, so each period
                        ' appears once. Small-multifunction initial additions print their full
                        ' name and jump to 次, which skips the generic line.
                        If 日付startDay = mCalendarData(wDayB, 0).FromDate Then

                            If fc.Is小規模多機能版_認証済み Then
                                If mCalendarData(wDayB, 0).serviceMeisyo = "小(初期加算)" OrElse
                                    mCalendarData(wDayB, 0).serviceMeisyo = "予小(初期加算)" Then
                                    Dim w小規模名称 As String = "小規模多機能(初期加算)"
                                    If mCalendarData(wDayB, 0).serviceMeisyo = "予小(初期加算)" Then
                                        w小規模名称 = "予防小規模多機能(初期加算)"
                                    End If
                                    ReDim Preserve calendarbody(UBound(calendarbody) + 1)
                                    calendarbody(UBound(calendarbody)) = Right(" " & Format(mCalendarData(wDayB, 0).FromDate, "d"), 2) & "日～" & Right(" " & Format(mCalendarData(wDayB, 0).ToDate, "d"), 2) & "日 " & w小規模名称
                                    GoTo 次
                                End If
                            End If

                            ReDim Preserve calendarbody(UBound(calendarbody) + 1)
                            If 0 < InStr(mCalendarData(wDayB, 0).serviceMeisyo, "定期巡回") Then
                                calendarbody(UBound(calendarbody)) = Right(" " & Format(mCalendarData(wDayB, 0).FromDate, "d"), 2) & "日～" & Right(" " & Format(mCalendarData(wDayB, 0).ToDate, "d"), 2) & "日 " & mCalendarData(wDayB, 0).serviceMeisyo & "(初期加算)"
                            Else
                                calendarbody(UBound(calendarbody)) = Right(" " & Format(mCalendarData(wDayB, 0).FromDate, "d"), 2) & "日～" & Right(" " & Format(mCalendarData(wDayB, 0).ToDate, "d"), 2) & "日 " & mCalendarData(wDayB, 0).serviceMeisyo

                            End If
                        End If
                    End If

次:
                    serviceCount = 0

                    ' Counts the non-empty entry columns for the day. Columns 1 through
                    ' serviceCount are then drawn.
                    For dataIndex = 1 To 16
                        If mCalendarData(wDayB, dataIndex).serviceSyurui <> 0 Then
                            serviceCount = serviceCount + 1
                        End If
                    Next

                    ' One or two entries get a larger two-line layout: 14 pt for one, 11 pt for
                    ' two. A name longer than 6 characters also uses 11 pt. Each entry is stacked
                    ' below the previous one.
                    If (1 <= serviceCount) And (serviceCount <= 2) Then

                        年c = pd(firstWDx + 1)
                        For dataIndex = 1 To serviceCount

                            年Body1 = 年Body1.CellCopy(年c, pd, en.印刷セル_コピー方向.下, 1)
                            With 年Body1

                                .BackColor = Color.FromArgb(0, 0, 0, 0)
                                .FontColor = Color.Black
                                If serviceCount = 1 Then
                                    .Fontsize = 14
                                    .top = .top + 10
                                Else
                                    .Fontsize = 11
                                End If
                                .FontName = "ＭＳ ゴシック"
                                .FontBold = False
                                .NoFrame = True
                                wContents = editContents(mCalendarData(wDayB, dataIndex))
                                .Text1 = wContents(1)
                                .Text2 = wContents(2)
                                If Len(Trim(.Text2)) > 6 Then
                                    .Fontsize = 11
                                End If
                                .top = .top + 10
                            End With


                            年c = 年Body1

                        Next
                    ElseIf 3 <= serviceCount Then

                        年c = pd(firstWDx + 1)
                        ' Three or more entries print one 8 pt line each, "time name", 38 units
                        ' high. At most 5 lines are drawn.
                        For dataIndex = 1 To serviceCount
                            年Body1 = 年Body1.CellCopy(年c, pd, en.印刷セル_コピー方向.下, 1)
                            With 年Body1

                                .BackColor = Color.FromArgb(0, 0, 0, 0)
                                .FontColor = Color.Black
                                .Fontsize = 8
                                .FontName = "ＭＳ Ｐゴシック"
                                .FontBold = False

                                .NoFrame = True

                                If 1 = dataIndex Then
                                    年Body1.top = 年Body1.top + 2
                                End If

                                ' With more than five entries, the fifth line becomes a count of
                                ' the rest. For 7 entries this is 7 − 5 + 1 = 3, covering entries
                                ' 5–7. wContents still holds entry 4's three-element array here,
                                ' so indexes 1 and 2 exist.
                                If dataIndex = 5 And dataIndex < serviceCount Then
                                    wContents(1) = "*** (他 " & (serviceCount - dataIndex + 1) & " 件）" & "***"
                                    wContents(2) = ""
                                Else
                                    wContents = editContents(mCalendarData(wDayB, dataIndex))
                                End If
                                If 76 = mCalendarData(wDayB, dataIndex).serviceSyurui Then
                                    .Fontsize = 8
                                End If
                                ' Shortens long names so they fit the narrow 8 pt line.
                                wContents(2) = Replace(wContents(2), "随時・介", "随・介")
                                wContents(2) = Replace(wContents(2), "随時・看", "随・看")

                                wContents(2) = Replace(wContents(2), "予防認知症通所介護", "予防認知症通所")
                                wContents(2) = Replace(wContents(2), "認知症対応通所介護", "認知症通所介護")

                                .Text1 = wContents(1) & " " & Trim(wContents(2))
                                .height = PenWidth
                            End With

                            If dataIndex = 5 Then
                                Exit For
                            End If

                            年c = 年Body1
                        Next

                    End If

                End If

                日付startDay = DateSerial(fc.d日付関係.西暦Y_Int(日付startDay), fc.d日付関係.西暦M_Int(日付startDay), fc.d日付関係.日付D_Int(日付startDay) + 1)

            Next i
        Next j


        '初月の最初の日付の前にデータがある場合

        For j = 1 To 16
            ' Row 0 entries with a ServiceTaikei are added to the bottom list. Once it already
            ' holds 8 entries (UBound 8), " (他)" is added to the last one and the scan stops,
            ' matching the 8 lines printed below.
            If mCalendarData(0, j).ServiceTaikei <> "" Then
                'データがある場合
                If UBound(calendarbody) >= 8 Then
                    calendarbody(UBound(calendarbody)) = calendarbody(UBound(calendarbody)) & " (他)"
                    Exit For
                Else
                    ReDim Preserve calendarbody(UBound(calendarbody) + 1)
                    calendarbody(UBound(calendarbody)) = Right(" " & Format(mCalendarData(0, j).FromDate, "d"), 2) & "日～" & Right(" " & Format(mCalendarData(0, j).ToDate, "d"), 2) & "日 " & mCalendarData(0, j).SyohinMei
                End If
            End If
        Next

        ' Index 0 of calendarbody is an unused placeholder, so a UBound above 0 means at least one
        ' entry. Entries 1 to at most 8 are stacked downward from left 800, top 1480.
        If UBound(calendarbody) > 0 Then

            Dim 月間Body1 As c印刷_Cell
            Dim day1Y As Integer


            月間Body1 = New c印刷_Cell
            pd.Add(月間Body1)

            With 月間Body1
                .FontBold = True
                .Fontsize = 8
                .FontName = "ＭＳ ゴシック"
                .NoFrame = True
                .left = y
                .top = 1480
                .height = 30
                .Text1 = calendarbody(1)

            End With
            For day1Y = 2 To System.Math.Min(8, UBound(calendarbody))
                月間Body1 = 月間Body1.CellCopy(月間Body1, pd, en.印刷セル_コピー方向.下, 1)
                月間Body1.Text1 = calendarbody(day1Y)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Returns a three-element array with index 0 unused. Index 1 holds the time text and index 2
    ''' the padded service name; both day-box layouts read these two slots.
    ''' </summary>
    Private Function editContents(ByVal cd As c印刷_データ_カレンダ) As String()

        Dim wStr() As String = New String(2) {}

        With cd

            ' Full-day entries (00:00–23:59) and information-provision or terminal-care codes
            ' print no time.
            If (fc.d日付関係.時間HM(.FromDate, False) = "00:00" And fc.d日付関係.時間HM(.ToDate, False) = "23:59") OrElse
               mAdo_Welnolio.Is医療_情報提供療養費スケジュール(.serviceCode) OrElse
               mAdo_Welnolio.Is医療_ターミナルケア療養費スケジュール(.serviceCode) Then
                wStr(1) = ""
            Else
                wStr(1) = fc.d日付関係.時間HM(.FromDate, False)
                ' For type 11 entries whose name contains 乗降, only the start time is printed,
                ' followed by (通乗). This matches the 通院乗降 footnote.
                If .serviceSyurui = 11 And (0 < InStr(.サービス名称, "乗降")) Then
                    wStr(1) = wStr(1) & "(通乗) "
                Else
                    wStr(1) = wStr(1) & "～" & fc.d日付関係.時間HM(.ToDate, False)
                End If
            End If
            Dim blen As String = .serviceMeisyo
            ' Type-99 names are cut with the half-width-count helper at 11 before any other
            ' replacement.
            If .serviceSyurui = 99 Then
                blen = fc.s文字関係.Mid_半角文字数指定(blen, 11, True)
            End If

            ' 認知症対応 is removed before 認知症, so no leftover 対応 remains. For example, 認知症対応型通所介護
            ' becomes 型通所介護.
            If PropIni.Printカレンダ_認知症印刷抑止 Then
                blen = Replace(blen, "認知症対応", "")
                blen = Replace(blen, "認知症", "")
            End If

            ' The 予防 form is replaced first, because the shorter replacement would otherwise match
            ' inside it and leave 予防居宅療養管理.
            blen = Replace(blen, "予防居宅療養管理指導", "予防居宅療養")
            blen = Replace(blen, "居宅療養管理指導", "居宅療養管理")
            ' Names of up to 4 characters get 7 leading spaces instead of 1, which pushes short
            ' names toward the box centre.
            If Len(blen) > 4 Then
                wStr(2) = Space(1) & blen
            Else
                wStr(2) = Space(7) & blen
            End If

        End With

        Return wStr

    End Function

End Class
