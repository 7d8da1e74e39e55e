''' <summary>
''' Turns one user's monthly schedule list into a flat list of c印刷_Cell drawing cells for a one-page
''' calendar: a title and print-date header, an hour ruler from 0 to 24, one row for each day number
''' 1 to 31 with schedule bars or boxes, an outer frame and a footer naming the support office.
''' Print月間予定表 first runs makeCalendarData, which fills the shared mCalendarData day buckets.
''' printDetail利用者用日付別一覧 reads those buckets, so they must be filled before any row is drawn.
''' printHeader returns the column layout through ByRef arguments, and every row and the outer frame
''' reuse those widths. The finished list is appended to the caller's list and can also be keyed for
''' a later merge.
''' </summary>
Public Class c印刷_利用者月間予定表

    '=======================================================================================
    '|   帳票印刷実装
    '=======================================================================================
    Public Sub Print月間予定表(ByVal i請求_利用者情報 As c請求_利用者情報 _
                               , ByVal is保険外サービスは印刷しない As Boolean _
                               , ByVal pAllDataList As List(Of List(Of c印刷_Cell)) _
                               , ByVal groupKeysBy印刷CellList As Dictionary(Of List(Of c印刷_Cell), c印刷_利用提供票_別表.GroupKey))
        '  月間予定データの加工（複数日にまたがるもの等）
        makeCalendarData(i請求_利用者情報, is保険外サービスは印刷しない)

        '　サービス利用月間予定表
        Dim cell_list As New List(Of c印刷_Cell)
        ' printHeader always adds the title cell first, so cell_list(0) exists here and is that
        ' title cell.
        printItiranhyoPersonal(i請求_利用者情報, cell_list)
        ' Both assignments belong to the single-line If, so neither runs when the first cell is
        ' Nothing.
        Dim c = cell_list(0) : If Not c Is Nothing Then c.prefix = "0000000000" : c.Suffix = "calendar"
        'レコード追加
        pAllDataList.Add(cell_list)
        ' The very List instance just appended to pAllDataList becomes the dictionary key, so any
        ' later lookup must use that same reference. Passing Nothing skips the grouping.
        If groupKeysBy印刷CellList IsNot Nothing Then
            '---------------------------------
            '　複数ページ連番印刷用データ登録
            '---------------------------------
            Dim groupKey = New c印刷_利用提供票_別表.GroupKey(i請求_利用者情報, c印刷_利用提供票_別表.帳票種別.予定表, c印刷_利用提供票_別表.表種別.本表, Nothing, Nothing, Nothing)
            '２次マージ用キー登録
            groupKeysBy印刷CellList.Add(cell_list, groupKey)
        End If
    End Sub

    '=======================================================================================
    '|   月間予定データを日付別に振り分ける
    '---------------------------------------------------------------------------------------
    '|   期間ありの予定は日毎に分割して格納する
    '=======================================================================================
    Private mCalendarData(31) As List(Of c月間DB_データ)

    ''' <summary>
    ''' Rebuilds mCalendarData from DB月間プラン_リスト, with one list per day of the month in indexes 1 to
    ''' 31; index 0 is never filled. An entry is dropped when it is 保険外 and those are not to be
    ''' printed, when it is 保険外 and its 保険外 info has ev set, when it is 福祉用具 or 夜間訪問_基本, when it is
    ''' a 初期加算 row, or when its code is either 医療 療養費 schedule.
    ''' </summary>
    Private Sub makeCalendarData(ByVal i請求_利用者情報 As c請求_利用者情報 _
                                 , ByVal is保険外サービスは印刷しない As Boolean)
        Dim days As Integer
        Dim calendar As c月間DB_データ

        ' Every bucket gets a fresh list on each run, so entries from an earlier user never carry
        ' over.
        For i As Integer = 1 To 31
            mCalendarData(i) = New List(Of c月間DB_データ)
        Next
        For Each caly As c月間DB_データ In i請求_利用者情報.DB月間プラン_リスト
            With caly
                ' `is保険外サービスは印刷しない <> False` is simply True, so this skip applies only when the
                ' caller asked not to print 保険外 services.
                If .Is保険外_スケジュール AndAlso is保険外サービスは印刷しない <> False Then Continue For
                If .Is保険外_スケジュール AndAlso mCashManager.Get保険外サービス情報(.対象_サービスコード).ev Then Continue For
                If .Is福祉用具 OrElse .Is夜間訪問_基本 Then Continue For
                If .Is地域密着型_7X_初期加算行 Then Continue For
                If mAdo_Welnolio.Is医療_情報提供療養費スケジュール(caly.対象_サービスコード) Then Continue For
                If mAdo_Welnolio.Is医療_ターミナルケア療養費スケジュール(caly.対象_サービスコード) Then Continue For
                ' A 期間あり schedule is split into one all-day copy per day, running from the start's
                ' day of month to the end's day of month. For example, a period from the 3rd to
                ' the 5th gives entries in buckets 3, 4 and 5, each running 0:00 to 23:59:59. Only
                ' the fields set below are copied, so every other field of a copy keeps the value
                ' of a fresh c月間DB_データ.
                If .Is期間あり_スケジュール Then
                    For days = fc.d日付関係.西暦D_Int(caly.サービス開始日時) To fc.d日付関係.西暦D_Int(caly.サービス終了日時)
                        ' Each copy is inserted at the front of its day's list, so rows visit it
                        ' ahead of entries added with Add.
                        calendar = New c月間DB_データ
                        With calendar
                            ' The start is built from the original start's year-month and the end
                            ' from the original end's year-month, each combined with the loop day.
                            .サービス開始日時 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(caly.サービス開始日時), days)) & " 0:00")
                            .サービス終了日時 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(caly.サービス終了日時), days)) & " 23:59:59")
                            .対象_サービス種類 = caly.対象_サービス種類
                            .対象_サービスコード = caly.対象_サービスコード
                            .対象_サービスコード名称 = caly.対象_サービスコード名称
                            .FK_サービス事業所 = caly.FK_サービス事業所
                            .FK_利用者 = caly.FK_利用者
                            .FK_XXメイン = caly.FK_XXメイン
                        End With : mCalendarData(days).Insert(0, calendar)
                    Next
                Else
                    ' An entry without a period goes only into the bucket of its start day; its
                    ' end date plays no part in bucketing.
                    mCalendarData(fc.d日付関係.西暦D_Int(.サービス開始日時)).Add(caly)
                End If
            End With
        Next

    End Sub

    '=======================================================================================
    '|   帳票印刷基本機能
    '=======================================================================================

    '利用者の時間帯別予定
    Private Sub printItiranhyoPersonal(ByVal i請求_利用者情報 As c請求_利用者情報 _
                                       , ByVal pdList As List(Of c印刷_Cell))
        Dim maxlines As Integer = 31    '最大行数固定
        ' lineHeight is the height of every day row. printWidth is the full drawing width, passed
        ' to the header, rows and footer alike.
        Dim lineHeight As Integer = 52  '行の高さ
        Dim printWidth As Integer = 2760

        '枠領域　計算処理用パラメータ
        Dim lastBottom As Integer = 0
        Dim headerTop As Integer
        Dim oWidth As Integer = 0
        Dim nameWidth As Integer
        Dim jikanWidth As Integer
        Dim kaisiJikan As Integer
        Dim jikanSu2 As Integer

        '  枠等変数
        nameWidth = 0
        jikanWidth = 0
        kaisiJikan = 0
        jikanSu2 = 0

        ' printHeader writes its results back through ByRef. lastBottom becomes the first row's
        ' top and oWidth the total grid width. nameWidth, jikanWidth, kaisiJikan and jikanSu2
        ' receive the column layout, which is 150, 108, 0 and 24 for a printWidth of 2760.
        printHeader(i請求_利用者情報, pdList, printWidth, lastBottom, oWidth, nameWidth, jikanWidth, kaisiJikan, jikanSu2)

        ' headerTop keeps the first row's top so that the outer frame can span from there down to
        ' the last row's bottom.
        headerTop = lastBottom

        ' The loop always draws 31 rows, whatever the month's length. Each call advances
        ' lastBottom by the height of its row frame.
        For i As Integer = 1 To 31
            printDetail利用者用日付別一覧(pdList, printWidth _
                                    , i _
                                    , i請求_利用者情報 _
                                    , lastBottom _
                                    , oWidth _
                                    , nameWidth _
                                    , jikanWidth _
                                    , kaisiJikan _
                                    , jikanSu2 _
                                    , i Mod 2 = 1 _
                                    , lineHeight)
        Next i

        '外枠
        pdList.Add(New c印刷_Cell())
        ' A weight-4 frame is drawn over the whole day grid; its height is the sum of all row
        ' heights.
        With pdList(pdList.Count - 1)
            .FrameBold = 4
            .left = 0
            .width = oWidth
            .top = headerTop
            .height = lastBottom - headerTop
        End With

        'フッタ
        printFooter(i請求_利用者情報, pdList, printWidth, lastBottom, 1, 0)

    End Sub

    ''' <summary>
    ''' Draws the title block and the hour ruler and returns the layout. oHeaderTop receives the top
    ''' at which the first day row starts, and oWidth the combined width of the date column and the
    ''' hour grid.
    ''' </summary>
    Private Sub printHeader(ByVal i請求_利用者情報 As c請求_利用者情報 _
                            , ByVal pdList As List(Of c印刷_Cell) _
                            , ByVal printWidth As Integer _
                            , ByRef oHeaderTop As Integer _
                            , ByRef oWidth As Integer _
                            , ByRef oNameWidth As Integer _
                            , ByRef oJikanWidth As Integer _
                            , ByRef oKaisiJikan As Integer _
                            , ByRef oJikanSu As Integer)
        Dim c As c印刷_Cell = Nothing
        Dim ii As Integer

        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .NoFrame = True
            .FontName = "ＭＳ ゴシック" : .Fontsize = 16 : .FontBold = True
            .top = 10 : .height = 80
            .width = printWidth
            ' The title is the billing month's Japanese-era year and month, then 分, the user's
            ' name with 様, and サービス予定表. It is centred and bottom-aligned in an 80-high band that
            ' starts at 10.
            .Text1 = fc.d日付関係.和暦YM(i請求_利用者情報.請求年月_月初, False) & "分" & "　" & i請求_利用者情報.氏名 & "様" & "　" & "サービス予定表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
        End With

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .FontName = "ＭＳ ゴシック" : .Fontsize = 10 : .FontBold = True
            ' The print date is PropRes.DlgPrintDate, or today's date when isNullDate reports that
            ' value as empty. It is right-aligned over the title band.
            .Text1 = fc.d日付関係.和暦YMD(CDate(IIf(mAdo.isNullDate(PropRes.DlgPrintDate), fc.d日付関係.当日(), PropRes.DlgPrintDate)), False)
            .Text1 &= " 印刷"
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
        End With
        'セルの複写作成
        Dim c2 As c印刷_Cell = c

        '時間帯の上枠作成
        oNameWidth = 3 * 50
        ' The 日付 header is copied from the print-date cell, moved down by that cell's height (10 +
        ' 80 gives a top of 90), framed, and given the 150-wide date column width.
        c = c.CellCopy(c2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .NoFrame = False : .FrameBold = 4 : .FontBold = False
            .top += .height
            .height = 50 : .width = oNameWidth : .Text1 = "日付" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With


        ' The grid has 24 hourly columns starting at hour 0. Rows later test schedule hours
        ' against kaisiJikan and kaisiJikan + jikanSu.
        oJikanSu = 24
        oKaisiJikan = 0
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        With c
            ' The grid width is rounded down to a whole multiple of 24 so that every hour column
            ' has an integer width. With printWidth 2760, (2760 - 150) / 24 = 108.75, Fix gives
            ' 108, and the grid is 108 * 24 = 2592 wide.
            .width = CInt(Fix((printWidth - oNameWidth) / oJikanSu)) * oJikanSu
        End With
        c2 = c
        oJikanWidth = c2.width / oJikanSu
        ' The loop runs 25 times, once for each hour boundary from 0 to 24. Each label is placed
        ' 35 units left of its boundary so that the number sits over the line. Labels 00 and 24
        ' are blanked, leaving 01 to 23 on the inner lines.
        For ii = 0 To oJikanSu
            'セル複写
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .FontName = "Times New Roman" : .Fontsize = 14 : .FontBold = True : .NoFrame = True
                .top = c2.top + 10
                .left = c2.left + oJikanWidth * ii - (35)
                .width = oJikanWidth
                .Text1 = Format(ii + oKaisiJikan, "00")
                If .Text1 = "00" OrElse .Text1 = "24" Then .Text1 = ""
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With
        Next ii


        ' This thin strip is copied from the hour header in the 下 direction, moved to left 0 and
        ' widened by the date column, so it spans 150 + 2592 = 2742 units at a height of 8. Its
        ' bottom becomes the first row's top, and its width becomes oWidth.
        c = c.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
        With c
            .NoFrame = False
            .width += oNameWidth
            .left = 0
            .height = 8
            oHeaderTop = .top + .height
            oWidth = .width
        End With

    End Sub

    '利用者の日付別予定
    Private Sub printDetail利用者用日付別一覧(ByVal pdList As List(Of c印刷_Cell) _
                                            , ByVal printWidth As Integer _
                                            , ByVal days As Integer _
                                            , ByVal i請求_利用者情報 As c請求_利用者情報 _
                                            , ByRef oTop As Integer _
                                            , ByVal width As Integer _
                                            , ByVal nameWidth As Integer _
                                            , ByVal jikanWidth As Integer _
                                            , ByVal kaisiJikan As Integer _
                                            , ByVal jikanSu As Integer _
                                            , ByVal isBackColor As Boolean _
                                            , ByVal lineHeight As Integer)

        ' The value stays 0, so adding it to the box tops leaves them unchanged.
        Const prop_headerIndexLine_Adjust As Integer = 0

        Dim c As c印刷_Cell = Nothing
        Dim c2 As c印刷_Cell = Nothing

        Dim dt As c月間DB_データ
        Dim dt開始 As DateTime
        Dim dt終了 As DateTime
        Dim d開始_int As Integer
        Dim d終了_int As Integer
        Dim iserviceShubetsu As Integer
        Dim colWidth As Double
        Dim bolサービスコンテンツ記載ON As Boolean
        Dim jikanTani_Time_WallThrough As Long
        Dim jikanTani_Time_SelfThrough As Long
        Dim jikanTani_Time_TrueThrough As Long
        Dim iサービス名文字数 As Integer
        Dim i事業所名文字数 As Integer
        Dim s定期巡回区分 As String
        Dim s定期巡回表示 As String
        Dim sql_insert_string_s_m As cSqlString

        ' The row background spans the date column plus all hour columns: 150 + 108 * 24 = 2742.
        ' Its date is built from the billing month and the row's day number.
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .left = 0
            .top = oTop
            .height = lineHeight
            .width = nameWidth + jikanWidth * jikanSu
            Dim youBi日付 = (fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(i請求_利用者情報.請求年月_月初), days))
            ' Select Case True takes the first Case that holds. The row is shaded light grey for a
            ' holiday, or when the first character of its weekday text is 火, 木, 土 or 日; otherwise
            ' it is white.
            Select Case True
                '休日背景
                Case mCashManager.Holiday.IsHoliday(youBi日付), Mid(fc.d日付関係.曜日_String(youBi日付), 1, 1) = "火", Mid(fc.d日付関係.曜日_String(youBi日付), 1, 1) = "木", Mid(fc.d日付関係.曜日_String(youBi日付), 1, 1) = "土", Mid(fc.d日付関係.曜日_String(youBi日付), 1, 1) = "日"
                    .BackColor = System.Drawing.Color.FromArgb(240, 240, 240) '灰色
                Case Else
                    .BackColor = System.Drawing.Color.White
            End Select
        End With
        ' This framed white date-column cell is kept as c2 and anchors both the date label and the
        ' hour cells.
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .NoFrame = False
            .width = nameWidth
            .BackColor = System.Drawing.Color.White
        End With

        '日付印刷
        c2 = c : c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .NoFrame = True
            .top += 0
            .left -= 4
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9
            Dim dt月間 = (fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(i請求_利用者情報.請求年月_月初), days))
            ' Right(..., 6) keeps labels the same width. Day 5 on 月 gives " 5日(月)", which already
            ' has 6 characters. Day 15 gives " 15日(水)", 7 characters, which is trimmed to
            ' "15日(水)".
            .Text1 = (Right(" " & fc.d日付関係.西暦D_Int(dt月間) & "日(" & Mid(fc.d日付関係.曜日_String(dt月間), 1, 1) & ")", 6))
            ' When the built date does not fall in the billing month's year-month, the label is
            ' left empty.
            If fc.d日付関係.西暦YM_Int(dt月間) <> fc.d日付関係.西暦YM_Int(i請求_利用者情報.請求年月_月初) Then .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        '時間帯
        Dim jikan_ As Integer
        'セル複写
        c = c2
        ' The loop chains 24 framed white hour cells rightwards from the date column. The last one
        ' is kept as c列header計測 and is later copied for the row frame.
        For jikan_ = 0 To jikanSu - 1
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .NoFrame = False
                .width = jikanWidth
                .BackColor = System.Drawing.Color.White
            End With
        Next jikan_
        Dim c列header計測 As c印刷_Cell = c

        ' An empty day bucket leaves only the empty grid for that row.
        If 0 < mCalendarData(days).Count Then

            dt開始 = Nothing : dt終了 = Nothing
            For Each dt In mCalendarData(days)

                iserviceShubetsu = fc.ToInt(dt.対象_サービス種類, False)

                If dt.Is地域密着型_7X_減算独立行 Then Continue For

                ' The 時間HM text of the start and end times is converted with fc.ToInt. The results
                ' are compared against the hour range kaisiJikan to kaisiJikan + jikanSu, which is
                ' 0 to 24 with this header.
                d開始_int = fc.ToInt(fc.d日付関係.時間HM(dt.サービス開始日時, False), False)
                d終了_int = fc.ToInt(fc.d日付関係.時間HM(dt.サービス終了日時, False), False)

                '表示時間帯に掛かるもののみ
                If (kaisiJikan <= d開始_int AndAlso d開始_int <= kaisiJikan + jikanSu) OrElse (kaisiJikan <= d終了_int AndAlso d終了_int <= kaisiJikan + jikanSu) Then

                    ' These service-type codes are drawn as framed grey boxes with their text
                    ' inside. Every other code is drawn as a thick bar with dots and separate text
                    ' cells.
                    Select Case iserviceShubetsu
                        Case 15, 65, 16, 66, 72, 74, 21, 24, 22, 25, 23, 26, 27, 28, 38, 39
                            bolサービスコンテンツ記載ON = True
                        Case Else
                            bolサービスコンテンツ記載ON = False
                    End Select

                    sql_insert_string_s_m = New cSqlString
                    ' Content tags are collected only for box types, and each tag needs a flag
                    ' value of 2. Types 15, 16, 72 and 74 can add 入浴, 栄養 and 口腔, then 機能 for types
                    ' other than 16, or 個別 for type 16. Types 65 and 66 can add 運動, 栄養, 口腔, 活動 and
                    ' 複数.
                    If bolサービスコンテンツ記載ON = True Then
                        If 15 = fc.ToInt(dt.対象_サービス種類, False) OrElse 16 = fc.ToInt(dt.対象_サービス種類, False) OrElse 72 = fc.ToInt(dt.対象_サービス種類, False) OrElse 74 = fc.ToInt(dt.対象_サービス種類, False) Then
                            If 2 = fc.ToInt(dt.対象_通所_入浴, False) Then sql_insert_string_s_m.Add("入浴", "", ",", "")
                            If 2 = fc.ToInt(dt.対象_通所_栄養改善サービス, False) Then sql_insert_string_s_m.Add("栄養", "", ",", "")
                            If 2 = fc.ToInt(dt.対象_通所_口腔機能向上, False) Then sql_insert_string_s_m.Add("口腔", "", ",", "")
                            If 16 <> fc.ToInt(dt.対象_サービス種類, False) AndAlso 2 = fc.ToInt(dt.対象_15_機能訓練, False) Then sql_insert_string_s_m.Add("機能", "", ",", "")
                            If 16 = fc.ToInt(dt.対象_サービス種類, False) AndAlso 2 = fc.ToInt(dt.対象_16_個別リハ, False) Then sql_insert_string_s_m.Add("個別", "", ",", "")
                        End If
                        If 65 = fc.ToInt(dt.対象_サービス種類, False) OrElse 66 = fc.ToInt(dt.対象_サービス種類, False) Then
                            If 2 = fc.ToInt(dt.対象_6X_運動器機能, False) Then sql_insert_string_s_m.Add("運動", "", ",", "")
                            If 2 = fc.ToInt(dt.対象_6X_栄養改善, False) Then sql_insert_string_s_m.Add("栄養", "", ",", "")
                            If 2 = fc.ToInt(dt.対象_6X_口腔機能向上, False) Then sql_insert_string_s_m.Add("口腔", "", ",", "")
                            If 2 = fc.ToInt(dt.対象_65_生活機能向上グループ活動加算, False) Then sql_insert_string_s_m.Add("活動", "", ",", "")
                            If 2 = fc.ToInt(dt.対象_6X_選択的サービス複数実施加算, False) Then sql_insert_string_s_m.Add("複数", "", ",", "")
                        End If
                    End If

                    dt開始 = dt.サービス開始日時
                    dt終了 = dt.サービス終了日時

                    ' An entry that ends on a later date, compared as 西暦YMD text, is cut off at
                    ' 23:59:59 of its start date, because a row shows one day.
                    If fc.d日付関係.西暦YMD(dt開始) < fc.d日付関係.西暦YMD(dt終了) Then dt終了 = CDate(fc.d日付関係.西暦YMD(dt開始) & " 23:59:59")

                    '枠を越えたときはその時間に調整する
                    If d開始_int < kaisiJikan Then dt開始 = CDate(fc.d日付関係.西暦YMD(dt.サービス開始日時) & " " & kaisiJikan & ":00")
                    ' The start and end are clamped to the visible hour range. The check that
                    ' follows also clamps an end whose hour equals the range end but whose
                    ' minutes, read from characters 4 and 5 of the 時間HM text, are not 00.
                    If kaisiJikan + jikanSu < d終了_int Then dt終了 = CDate(fc.d日付関係.西暦YMD(dt.サービス終了日時) & " " & (kaisiJikan + jikanSu) & ":00")

                    If kaisiJikan + jikanSu = d終了_int AndAlso "00" <> Mid(fc.d日付関係.時間HM(dt.サービス終了日時, False), 4, 2) Then dt終了 = CDate(fc.d日付関係.西暦YMD(dt.サービス終了日時) & " " & (kaisiJikan + jikanSu) & ":00")

                    ' Minutes become drawing units at jikanWidth / 60 units per minute, which is
                    ' 1.8 with 108-wide hour columns.
                    colWidth = jikanWidth / 60 '1分単位幅

                    ' WallThrough and SelfThrough are the minutes from kaisiJikan:00 to the
                    ' clamped start and end. For example, 9:30 to 11:00 gives 570 and 660, so the
                    ' bar starts at 150 + CInt(1.8 * 570) = 1176 and is 1.8 * 90 = 162 wide.
                    jikanTani_Time_WallThrough = DateDiff(DateInterval.Minute, CDate(fc.d日付関係.西暦YMD(dt開始) & " " & kaisiJikan & ":00"), dt開始)
                    jikanTani_Time_SelfThrough = DateDiff(DateInterval.Minute, CDate(fc.d日付関係.西暦YMD(dt終了) & " " & kaisiJikan & ":00"), dt終了)

                    '表示区間の終了
                    Dim dt表示終了 As DateTime = Nothing
                    ' The text limit is 23:59 of the start date when the range reaches hour 24;
                    ' otherwise it is the range's end hour.
                    If 24 <= kaisiJikan + jikanSu Then
                        dt表示終了 = CDate(fc.d日付関係.西暦YMD(dt.サービス開始日時) & " 23:59")
                    Else
                        dt表示終了 = CDate(fc.d日付関係.西暦YMD(dt.サービス開始日時) & " " & (kaisiJikan + jikanSu) & ":00")
                    End If

                    '次の予定の開始まで
                    Dim dt表示区間終了 As DateTime = dt表示終了
                    ' Scans the whole day bucket, including this entry, for the earliest start
                    ' that is later than this entry's clamped start and earlier than the limit.
                    ' That start ends the space available for this entry's text.
                    For Each dt表示区間内 As c月間DB_データ In mCalendarData(days)
                        If (dt開始 < dt表示区間内.サービス開始日時) AndAlso (dt表示区間内.サービス開始日時 < dt表示区間終了) Then dt表示区間終了 = dt表示区間内.サービス開始日時
                    Next

                    ' TrueThrough, the minutes from the range start to that limit, sizes only the
                    ' text and not the bar. The text can therefore run past the bar up to the next
                    ' schedule's start.
                    jikanTani_Time_TrueThrough = DateDiff(DateInterval.Minute, CDate(fc.d日付関係.西暦YMD(dt開始) & " " & kaisiJikan & ":00"), dt表示区間終了)
                    ' With the 24-hour range, entries starting more than 1430 minutes in (after
                    ' 23:50) are skipped, as are entries ending fewer than 10 minutes in.
                    If (60 * jikanSu - 10) < (jikanTani_Time_WallThrough) Then
                        '表示区間終了枠超えは対象外
                        Continue For
                    End If
                    If jikanTani_Time_SelfThrough < 10 Then
                        Continue For
                    End If
                    ' A 通院乗降 entry always gets a 30-minute bar from its start, 54 units wide,
                    ' whatever its end time.
                    If dt.Is通院乗降 Then jikanTani_Time_SelfThrough = jikanTani_Time_WallThrough + 30

                    '表示文字数
                    iサービス名文字数 = CInt(Fix((jikanTani_Time_TrueThrough - jikanTani_Time_WallThrough + 29) / 30) * 2 * 2)
                    i事業所名文字数 = CInt(Fix((jikanTani_Time_TrueThrough - jikanTani_Time_WallThrough + 29) / 30) * 2 * 2)

                    ' This cell is the box for content types or the bar for the rest. Both are
                    ' placed at WallThrough and sized by SelfThrough - WallThrough.
                    c = New c印刷_Cell
                    pdList.Add(c)
                    With c
                        If bolサービスコンテンツ記載ON = True Then
                            .FontName = "ＭＳ ゴシック" : .Fontsize = 7
                            .AttrLine = False : .NoFrame = False : .FrameBold = 1 : .BackColor = System.Drawing.Color.FromArgb(212, 212, 212) 'グレー
                            .left = nameWidth + CInt(colWidth * jikanTani_Time_WallThrough)
                            .width = colWidth * (jikanTani_Time_SelfThrough - jikanTani_Time_WallThrough)

                            ' Split period entries fill the whole row height. Other boxes are 28
                            ' high and centred, with a top of oTop + 12.
                            If dt.Is期間あり_スケジュール Then
                                .height = lineHeight
                                .top = oTop + prop_headerIndexLine_Adjust
                            Else
                                .height = lineHeight - 24
                                .top = oTop + CInt((lineHeight - .height) / 2) + prop_headerIndexLine_Adjust
                            End If
                            ' The box text is the calendar name of the service type, truncated to
                            ' the character limit, plus a full-width space. In 居宅支援モード the office
                            ' name follows it; otherwise the collected tags follow in parentheses
                            ' when any exist.
                            .Text1 = fc.s文字関係.Mid_半角文字数指定(c請求_基本.Getサービス種類名称(fc.ToInt(dt.対象_サービス種類, False), en.Getサービス種類名称_オプション.カレンダー表示名称), iサービス名文字数, False) & "　"
                            If fc.Is居宅支援モード Then
                                .Text1 &= fc.s文字関係.Mid_半角文字数指定(dt.サービス事業所名, i事業所名文字数, False)
                            Else
                                If 0 < sql_insert_string_s_m.List.Length Then
                                    .Text1 &= "(" & sql_insert_string_s_m.Text("", False, True) & ")"
                                End If
                            End If
                        Else
                            ' The bar is a weight-10 line with zero height, drawn at oTop + 30, a
                            ' little below the row's middle.
                            .AttrLine = True : .FrameBold = 10 : .height = 0
                            .left = nameWidth + CInt(colWidth * jikanTani_Time_WallThrough)
                            .width = colWidth * (jikanTani_Time_SelfThrough - jikanTani_Time_WallThrough)
                            .top = oTop + CInt(lineHeight / 2) + 2 + 2
                        End If
                    End With

                    ' c_client keeps the bar cell so that the dots and text cells below are all
                    ' copied from it rather than from one another.
                    Dim c_client As c印刷_Cell : c_client = c
                    Dim FirstMinute_offset As Integer = 14
                    If bolサービスコンテンツ記載ON = True Then
                    Else
                        FirstMinute_offset = 0
                        ' A 6 by 6 filled dot marks the start only when clamping did not move it;
                        ' the end dot follows the same rule. The end dot's left is shifted by the
                        ' bar's width before its width is reduced, so it lands at the bar's end.
                        If dt開始 = dt.サービス開始日時 Then
                            c = c.CellCopy(c_client, pdList, en.印刷セル_コピー方向.同位置, 1)
                            With c
                                .AttrLine = False
                                .AttrCircleFill = True
                                .FontColor = System.Drawing.Color.Black
                                .width = 6
                                .height = .width
                            End With
                        End If
                        If dt終了 = dt.サービス終了日時 Then
                            c = c.CellCopy(c_client, pdList, en.印刷セル_コピー方向.同位置, 1)
                            With c
                                .AttrLine = False
                                .AttrCircleFill = True
                                .FontColor = System.Drawing.Color.Black
                                .left += .width
                                .width = 6
                                .height = .width
                            End With
                        End If
                    End If

                    If bolサービスコンテンツ記載ON = True Then
                    Else
                        'セル複写（サービス名）
                        c = c.CellCopy(c_client, pdList, en.印刷セル_コピー方向.同位置, 1)
                        With c
                            ' Names on bars shorter than 45 minutes use font size 5 instead of 7.
                            .FontName = "ＭＳ ゴシック" : .Fontsize = 7 : If jikanTani_Time_SelfThrough - jikanTani_Time_WallThrough < 45 Then .Fontsize = 5
                            .AttrLine = False : .NoFrame = True
                            .left += FirstMinute_offset : .top += 2
                            .Text1 = ""
                            .Text1 = fc.s文字関係.Mid_半角文字数指定(c請求_基本.Getサービス種類名称(fc.ToInt(dt.対象_サービス種類, False), en.Getサービス種類名称_オプション.カレンダー表示名称), iサービス名文字数, False)
                            ' The assignments from here run in order, and each later match
                            ' replaces the text. Type 76 becomes 定 with a kind in parentheses,
                            ' 通院乗降 becomes 通乗, and 保険外 entries show their 課金名称. Type 13 with a
                            ' medical visiting-nursing code gets (医). Licensed 小規模多機能 or 複合型
                            ' editions rename types 73, 75 and 77.
                            If 76 = dt.Intサービス種類 Then
                                s定期巡回区分 = CStr(IIf(dt.対象_76_訪問介護看護_看護サービス, "看護", "介護"))
                                ' 随時対応 is tested before 随時 because any text containing 随時対応 also
                                ' contains 随時, so the more specific 対応 wins.
                                If 0 < InStr(dt.対象_7X_小規模多機能_サービス種別, "随時対応") Then
                                    s定期巡回区分 = "対応"
                                ElseIf 0 < InStr(dt.対象_7X_小規模多機能_サービス種別, "随時") Then
                                    s定期巡回区分 = CStr(IIf(dt.対象_76_訪問介護看護_看護サービス, "随・看", "随・介"))
                                End If
                                s定期巡回表示 = String.Format("({0})", s定期巡回区分)
                                .Text1 = "定" & s定期巡回表示
                            End If
                            If dt.Is通院乗降 Then .Text1 = "通乗"
                            If dt.Is保険外_スケジュール Then .Text1 = fc.s文字関係.Mid_半角文字数指定(mCashManager.Get保険外サービス情報(dt.対象_99_保険外コード).課金名称, iサービス名文字数, False)
                            If 13 = fc.ToInt(dt.対象_サービス種類, False) Then
                                If mAdo_Welnolio.Is医療訪問看護_サービスコード(dt.対象_サービスコード) Then .Text1 = fc.s文字関係.Mid_半角文字数指定(c請求_基本.Getサービス種類名称(fc.ToInt(dt.対象_サービス種類, False), en.Getサービス種類名称_オプション.カレンダー表示名称) & "(医)", iサービス名文字数, False)
                            End If

                            If fc.Is小規模多機能版_認証済み Then
                                If 73 = fc.ToInt(dt.対象_サービス種類, False) OrElse 75 = fc.ToInt(dt.対象_サービス種類, False) Then
                                    If 73 = fc.ToInt(dt.対象_サービス種類, False) Then
                                        ' 種別 values other than 1, 2 and 3 leave the earlier name
                                        ' in place.
                                        Select Case fc.ToInt(dt.対象_7X_小規模多機能_サービス種別, False)
                                            Case 1
                                                .Text1 = "小(通い)"
                                            Case 2
                                                .Text1 = "小(訪問)"
                                            Case 3
                                                .Text1 = "小(宿泊)"
                                        End Select
                                    Else
                                        Select Case fc.ToInt(dt.対象_7X_小規模多機能_サービス種別, False)
                                            Case 1
                                                .Text1 = "予小(通)"
                                            Case 2
                                                .Text1 = "予小(訪)"
                                            Case 3
                                                .Text1 = "予小(宿)"
                                        End Select
                                    End If
                                End If
                            End If
                            If fc.Is複合型サービス版_認証済み Then
                                If 77 = dt.Intサービス種類 Then
                                    ' The abbreviated name for type 77 then has 訪介 and 訪看 spelled
                                    ' out in full.
                                    .Text1 = c共通_各サービス.小規模多機能.Get小規模多機能サービス名_略称(77, CType(fc.ToInt(dt.対象_7X_小規模多機能_サービス種別, False), en.小規模多機能サービス種別))
                                    .Text1 = Replace(.Text1, "訪介", "訪問介護")
                                    .Text1 = Replace(.Text1, "訪看", "訪問看護")
                                End If
                            End If
                            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
                        End With

                        'セル複写（事業所名・加算）
                        c = c.CellCopy(c_client, pdList, en.印刷セル_コピー方向.同位置, 1)
                        ' The second text line sits 12 units below the bar, at size 5 and
                        ' top-aligned. It shows the office name in 居宅支援モード; otherwise it shows the
                        ' tags in parentheses, or stays empty.
                        With c
                            .AttrLine = False
                            .FontName = "ＭＳ ゴシック" : .Fontsize = 5
                            .NoFrame = True
                            .left += FirstMinute_offset : .top += 12
                            .Text1 = ""
                            If fc.Is居宅支援モード Then
                                .Text1 = fc.s文字関係.Mid_半角文字数指定(dt.サービス事業所名, i事業所名文字数, False)
                            Else
                                If 0 < sql_insert_string_s_m.List.Length Then
                                    .Text1 = "(" & sql_insert_string_s_m.Text("", False, True) & ")"
                                End If
                            End If

                            .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
                        End With

                    End If

                End If

            Next dt

        End If

        'セル複写（行枠）
        c = c.CellCopy(c列header計測, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' The row frame is copied from the last hour cell and stretched to the full grid width.
        ' Its height advances oTop, which gives the next row, and finally the outer frame, their
        ' positions.
        With c
            .FrameBold = 1
            .left = 0 : .width = width
            oTop = oTop + .height
        End With

    End Sub


    ''' <summary>
    ''' Writes the office and person-in-charge lines below the grid, followed by a note line.
    ''' </summary>
    Private Sub printFooter(ByVal i請求_利用者情報 As c請求_利用者情報 _
                            , ByVal pdList As List(Of c印刷_Cell) _
                            , ByVal printWidth As Integer _
                            , ByRef oTop As Integer _
                            , ByVal pageNo As Integer _
                            , ByVal maxPageNo As Integer)
        Dim c As c印刷_Cell
        Const Const_居宅介護支援事業所名 As String = "居宅介護支援事業所名："
        Const Const_担当者 As String = "担当者名："
        Dim ginmi居宅介護支援事業所名 = Const_居宅介護支援事業所名
        Dim ginmi担当者名 = Const_担当者
        ' By default the footer shows the end-of-month 居宅サービス計画 office and the care manager. For
        ' 予防 users it shows the end-of-month 包括支援センター office and its staff name instead. Each name
        ' gets a trailing space.
        Dim Const_支援事業所名 = i請求_利用者情報.保険証情報.月末の居宅サービス計画_事業所名 & " "
        Dim Const_CM名 = i請求_利用者情報.ケアマネージャ_氏名 & " "
        If i請求_利用者情報.保険証情報.Is予防 Then
            Const_支援事業所名 = i請求_利用者情報.保険証情報.月末の包括支援センター_事業所名 & " "
            Const_CM名 = i請求_利用者情報.保険証情報.月末の包括支援センター_事業所担当者名 & " "
        End If

        ' Looks up the company's own office for type 43 when the user is 居宅, and for type 46
        ' otherwise. When one is found, its individual name for that type replaces the office
        ' name, and the care manager's name is restored, which overrides the 予防 choice.
        Dim cJigyoDB = (mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(IIf(i請求_利用者情報.保険証情報.Is居宅, 43, 46))))
        If cJigyoDB.PK_サービス事業者 <> "" Then
            Const_支援事業所名 = cJigyoDB.GetKobetuMeisyo(IIf(i請求_利用者情報.保険証情報.Is居宅, 43, 46)) & " "
            Const_CM名 = i請求_利用者情報.ケアマネージャ_氏名 & " "
        End If

        ' In サービス提供モード both labels are blanked and the person name is cleared. The office becomes
        ' the 正式名称 of the first type code from 11 to 98 whose lookup by the authenticated office
        ' number leaves sItibanPK non-empty; if no code does, the earlier name stays.
        If fc.Isサービス提供モード Then
            ginmi居宅介護支援事業所名 = ""
            ginmi担当者名 = ""

            Dim sItibanPK = ""
            Dim sMisyouJigyounosyo = ""
            For i As Integer = 11 To 98
                mCashManager.Get_サービス事業所情報_JigyosyoNo(i, PropDB.FC_認証時の事業所番号(False), sItibanPK, sMisyouJigyounosyo, False, "", "")
                If "" <> sItibanPK Then
                    Dim cDB = mCashManager.Get_サービス事業所情報_PK_Key(sItibanPK)
                    Const_支援事業所名 = cDB.正式名称 : Exit For
                End If
            Next i

            Const_CM名 = ""

        End If

        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9
            .NoFrame = True : .WithUnderLine = 4 '事業所名のアンダーライン作成
            .top += oTop + 22 : .width = 1100
            .Text1 = ginmi居宅介護支援事業所名 & fc.s文字関係.Mid_半角文字数指定(Const_支援事業所名, 40, False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        With c
            .WithUnderLine = 4 '担当者名のアンダーライン作成
            ' The care manager's name is truncated to 20 half-width characters and underlined.
            .Text1 = ginmi担当者名 & fc.s文字関係.Mid_半角文字数指定(Const_CM名, 20, False)
        End With

        ' The note line spans the full width, is raised 6 units and is right-aligned. It says that
        ' month-unit services such as 福祉用具 rental are left out, which matches the 福祉用具 entries
        ' that makeCalendarData skips.
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        With c
            .FontName = "ＭＳ ゴシック" : .Fontsize = 6
            .top -= 6
            .left = 0 : .width = printWidth
            .Text1 = "※ 福祉用具貸与など月単位サービスは記載していません   "
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
        End With


    End Sub

End Class
