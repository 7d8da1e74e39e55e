' Builds one page of a monthly schedule table as a flat list of positioned print cells. The page
' has a header with time, service and provider columns and a day-number row and weekday row for
' the target month. Below it come 13 detail rows, each with a time band, service name, provider
' name, per-day plan and actual counts, and monthly totals. Each cell is appended to pageDataList,
' and later cells are placed by copying earlier ones down or to the right, so neighbours are found
' again by list index and the order of additions is part of the layout. io行数 is the cursor into
' the merged plan/actual list, so repeated calls with the same variable continue where the
' previous page stopped. A footer with program info ends the page, plus an optional report line.
Option Strict Off
Option Explicit On


Partial Public Class c印刷_利用提供票_別表


#Region "●提供票_印刷_一覧"
    ''' <summary>
    ''' Appends header, detail and footer cells to pageDataList and advances io行数 by the number of
    ''' data rows it consumes, at most 13. When io行数 is already at or past the list's Count, all 13
    ''' rows are still drawn, but blank.
    ''' </summary>
    Private Sub print利用提供票_印刷_明細(ByVal isプランまたは実績 As en.プランまたは実績, ByVal is利用票または提供票 As en.利用票または提供票, ByRef i予定と実績マージ済み_提供票リスト As List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行), ByVal pageDataList As List(Of c印刷_Cell), ByRef io行数 As Integer)

        ' Holds the provider-name lines, read at indices 1 to 3.
        Dim work() As String = {}
        Dim currentCell As c印刷_Cell
        Dim dt As String
        Dim c As Integer
        ' Shading colour for weekend and holiday cells, chosen once from the print dialog setting.
        Dim c_1_1_ As System.Drawing.Color
        Dim c行色 As System.Drawing.Color
        ' Weekday index returned by 曜日_Index. Values of 1 or below and 7 get shading and font
        ' colours.
        Dim t_1_1_ As Integer
        Dim i行 As Integer
        ' Date of the day column being filled in the plan row loop.
        Dim i予備計算中の月日付 As Date

        Dim 実サービス時間数 As Integer
        Dim is福祉用具 As Boolean
        Dim 福祉用具商品名 As String
        Dim sサービス名 As String

        '網掛け処理
        If PropRes.DlgPrintAmikake = 0 Then
            ' DlgPrintAmikake 0 gives the darker grey, 1 the lighter grey, and any other value
            ' white, which means no visible shading.
            c_1_1_ = System.Drawing.Color.FromArgb(212, 212, 212)
        ElseIf PropRes.DlgPrintAmikake = 1 Then
            c_1_1_ = System.Drawing.Color.FromArgb(232, 232, 232)
        Else
            c_1_1_ = System.Drawing.Color.White
        End If

        '****************************************************************
        '*******{ 2014年10月 提供票見直しによる修正 }********************

        '番号2　回数の印刷、行、小計等の印刷
        '3.ヘッダー行の作成    １ページの高さ

        Dim RightMargin As Integer = 2690 '15 * 180
        ' First holds the index of the header's time-band cell. Inside the row loop it is
        ' reassigned to the previous row's time-band cell, so each new row is copied down from the
        ' row above.
        Dim CurrentTopHedder As Integer
        Dim i事業所名_left As Integer
        'ヘッダー　サービス内容 ヘッダー行

        currentCell = New c印刷_Cell
        With currentCell
            .Text1 = "提供時間帯"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = 0
            ' Header row spans top 540 to 660 (height 120). The date and weekday rows below are
            ' fitted into its lower 80.
            .top = 5 * 100 + 40
            .width = 210 '21 * 10
            .height = 12 * 10
        End With
        pageDataList.Add(currentCell)
        ' Later lookups use this index plus fixed offsets: +1 service content, +2 its frameless
        ' overlay, +3 provider name. They rely on each CellCopy call appending exactly one cell.
        CurrentTopHedder = pageDataList.Count - 1
        currentCell = currentCell.CellCopy(currentCell, pageDataList, en.印刷セル_コピー方向.右, 1)

        With currentCell
            .Text1 = "サービス内容"
            .width = 31 * 10
        End With
        ' Frameless copy stacked on the service content cell. It fills index +2, and the next copy
        ' to the right is taken from it.
        currentCell = currentCell.CellCopy(pageDataList, en.印刷セル_コピー方向.同位置)
        currentCell.NoFrame = True

        currentCell = currentCell.CellCopy(currentCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        With currentCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " サービス"
            .Text2 = " 事業者"
            .Text3 = " 事業所名"
            ' Provider header stretches to the right margin. The date block below is placed inside
            ' its right part.
            .width = RightMargin - .left
            i事業所名_left = .left
        End With

        currentCell = currentCell.CellCopy(currentCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        With currentCell
            .NoFrame = False
            .Text1 = "日付"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' Date block starts 350 to the right of the provider column's left edge. It is
            ' followed by 31 cells of width 52, which is 1612 in total.
            .left = i事業所名_left + (7 * 50)
            .width = 10 * 10
            ' Moves the cell down so it covers only the bottom 80 of the 120-high header: top 540
            ' becomes 580, height 40. The weekday row copied below then ends level with the
            ' header's bottom.
            .top = .top + (.height - 80)  '小計行との高さを合わす
            .height = 4 * 10
        End With

        ' Index of the 日付 label. The weekday label is later copied down from it.
        Dim CurrentTopYoubi As Integer = pageDataList.Count - 1

        '日付ヘッダーの作成

        For d As Integer = 1 To 31
            currentCell = currentCell.CellCopy(currentCell, pageDataList, en.印刷セル_コピー方向.右, 1)


            With currentCell
                .NoFrame = False

                Dim currentDay As Date

                .BackColor = Color.White

                ' DateSerial rolls over invalid days into the next month, so day 30 of February
                ' gives a March date. The string check below decides whether the day exists.
                currentDay = DateSerial(fc.d日付関係.西暦Y_Int(PropRes.DlgPrintTaisyoNengetu), fc.d日付関係.西暦M_Int(PropRes.DlgPrintTaisyoNengetu), d)

                dt = CStr(fc.d日付関係.西暦Y_Int(PropRes.DlgPrintTaisyoNengetu)) & "-" & CStr(fc.d日付関係.西暦M_Int(PropRes.DlgPrintTaisyoNengetu)) & "-" & CStr(d)
                ' "yyyy-2-30" fails IsDate, so the column for a day the month lacks stays blank
                ' and unshaded.
                If IsDate(dt) Then
                    .Text1 = d
                    t_1_1_ = fc.d日付関係.曜日_Index(currentDay, True)
                    ' Shading uses mCashManager.Holiday for holidays. The circle marker below uses
                    ' cデータ_登録_祝祭日, a separate holiday check.
                    If t_1_1_ <= 1 Or t_1_1_ = 7 Then
                        .BackColor = c_1_1_
                    ElseIf mCashManager.Holiday.IsHoliday(currentDay) Then
                        .BackColor = c_1_1_
                    End If

                    If cデータ_登録_祝祭日.IsHoliday(currentDay) = True Then
                        ' Circles the day number when cデータ_登録_祝祭日 reports a holiday, whether or
                        ' not the cell was shaded.
                        .WithCircle = 17
                    End If

                Else
                    .Text1 = ""
                End If

                .width = 52
            End With
        Next

        ' Total column after day 31. Its width is whatever remains up to RightMargin.
        currentCell = currentCell.CellCopy(currentCell, pageDataList, en.印刷セル_コピー方向.右, 1)

        '日付ヘッダー終わり　からの　回数。

        With currentCell
            .NoFrame = False
            .BackColor = Color.White
            .Text1 = "合計"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .width = RightMargin - .left
        End With

        ' Weekday label cell is copied straight down from the 日付 label, so the 31 weekday cells
        ' line up under the day numbers.
        currentCell = currentCell.CellCopy(pageDataList.Item(CurrentTopYoubi), pageDataList, en.印刷セル_コピー方向.下, 1)

        '曜日の作成
        With currentCell
            .NoFrame = False
            .Text1 = "曜日"
        End With

        ' Index of the weekday label. Adding c (1 to 31) gives day c's weekday cell, because the
        ' 31 cells were appended right after it.
        Dim CurrentTopJissekiHedder As Integer = pageDataList.Count - 1
        For d As Integer = 1 To 31
            currentCell = currentCell.CellCopy(currentCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With currentCell
                .BackColor = Color.White

                Dim currentDay As Date

                currentDay = DateSerial(fc.d日付関係.西暦Y_Int(PropRes.DlgPrintTaisyoNengetu), fc.d日付関係.西暦M_Int(PropRes.DlgPrintTaisyoNengetu), d)

                dt = CStr(fc.d日付関係.西暦Y_Int(PropRes.DlgPrintTaisyoNengetu)) & "-" & CStr(fc.d日付関係.西暦M_Int(PropRes.DlgPrintTaisyoNengetu)) & "-" & CStr(d)
                If IsDate(dt) Then

                    ' Only the first character of the weekday name is printed, to fit the 52-wide
                    ' column.
                    .Text1 = Mid(fc.d日付関係.曜日_String(currentDay), 1, 1)
                    t_1_1_ = fc.d日付関係.曜日_Index(currentDay, True)
                    If t_1_1_ <= 1 Or t_1_1_ = 7 Then    '計画変更期間外の灰色網掛け　２００９年９月５日に変更
                        .BackColor = c_1_1_
                    ElseIf mCashManager.Holiday.IsHoliday(currentDay) Then  '計画変更期間外の灰色網掛け　２００９年９月５日に変更
                        .BackColor = c_1_1_
                    End If
                    ' Index 1 gets both a circle and red text, index 0 gets red text only, and
                    ' index 7 gets blue text.
                    If t_1_1_ = 1 Then
                        .WithCircle = 17
                    End If
                    If t_1_1_ <= 1 Then
                        .FontColor = Color.Red
                    ElseIf t_1_1_ = 7 Then
                        .FontColor = Color.Blue
                    Else
                        .FontColor = Color.Black
                    End If

                Else
                    .Text1 = ""
                End If
                .width = 52

            End With
        Next

        ' Count header at the end of the weekday row. The total cells of each detail row are
        ' copied down from this column.
        currentCell = currentCell.CellCopy(currentCell, pageDataList, en.印刷セル_コピー方向.右, 1)

        With currentCell
            .NoFrame = False
            .FontColor = Color.Black
            .BackColor = Color.White
            .Text1 = "回数"
            .width = RightMargin - .left
        End With

#End Region

#Region "5.明細行の作成"
        '実　サービス事業者
        '時間帯                      日付       合計
        ' 曜日
        '
        '-----------------------------------------------------------

        currentCell = New c印刷_Cell

        ' Bold outer frame over the header row, using the time-band header's top and height across
        ' the full width.
        pageDataList.Add(currentCell)

        With currentCell
            .left = pageDataList.Item(CurrentTopHedder).left
            .height = pageDataList.Item(CurrentTopHedder).height
            .top = pageDataList.Item(CurrentTopHedder).top
            .width = RightMargin '15 * 180
            .FrameBold = 4 '太枠
        End With

        ' Index of the current row's 予定 label. Adding c reaches that row's plan day cells, and the
        ' actual row is copied down from it.
        Dim vIndex_Jyosyaku As Integer


        ' Both cursors start at header cells and are advanced to the previous detail row's cells
        ' at the end of each pass.
        Dim indexHedder As Integer = CurrentTopHedder
        Dim indexYoubi As Integer = CurrentTopJissekiHedder
        ' Always 13 detail rows per page. Rows with no remaining data keep their frames but get no
        ' text.
        For r As Integer = 1 To 13
            ' Reset each row. It turns grey only for rows whose data is flagged 限度基準対象外.
            c行色 = Color.Black

            ' Set for per-month service types when PropIni.Print月一サービス_実回数印刷 is on. It adds the
            ' "(n)" count to the row totals.
            Dim is限度計算に加算 As Boolean = False

            'プラン　時間帯　タイトル行　記入
            CurrentTopHedder = indexHedder
            ' Time-band cell for this row, placed under the header cell on the first pass and
            ' under the previous row's time-band cell afterwards.
            currentCell = currentCell.CellCopy(pageDataList.Item(CurrentTopHedder), pageDataList, en.印刷セル_コピー方向.下, 1)
            With currentCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = 1
                ' Every detail sub-row is 80 high.
                Dim c20 As Integer = 80


                .height = c20
                .Text1 = ""
                .Text2 = ""
                .Text3 = ""

                '<<提供票 上段　時間帯 >>

                i行 = io行数

                Dim iサービス種類 As Integer
                Dim サービスコード As String
                Dim Isオプション行 As Boolean
                Dim Is小規模多機能_初期加算の期間_スケジュール As Boolean
                Dim Is地域密着型_7X_初期加算行 As Boolean
                Dim Is地域密着型_7X_減算独立行 As Boolean
                Dim Is市町村独自加算行か7X_減算独立行 As Boolean
                Dim Is夜間訪問_基本_スケジュール As Boolean
                Dim サービス開始_日時 As Date
                Dim サービス終了_日時 As Date
                Dim Is通院乗降 As Boolean
                Dim Is時間帯区分が設定されていない行の上段時間情報が記載されたか As Boolean
                Dim 小規模_通いサービス上段_サービス種類印刷行 As Boolean
                Dim 小規模_訪問介護サービス上段_サービス種類印刷行 As Boolean
                Dim 小規模_宿泊サービス上段_サービス種類印刷行 As Boolean
                Dim 小規模_訪問看護サービス上段_サービス種類印刷行 As Boolean
                Dim この位置を印字すべき時間帯情報のセット As Boolean

                ' Guard for trailing blank rows. i行 still holds io行数, so indexing stays in range
                ' only inside such checks.
                If io行数 < i予定と実績マージ済み_提供票リスト.Count Then
                    Dim v予定 As c請求_基本 = i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票
                    Dim v実績 As c請求_基本 = i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票

                    ' Grey text for rows outside limit management applies only in
                    ' service-provision mode or on the 実績管理 tab.
                    If fc.Isサービス提供モード = True OrElse Run.MajorNo = en.タブボタン_番号.実績管理 Then
                        If i予定と実績マージ済み_提供票リスト.Item(i行)(False).Is限度基準対象外_データ = True Then
                            c行色 = Color.FromArgb(&H80, &H80, &H80)
                        End If
                    End If

                    .FontColor = c行色

                    With v予定

                        ' Plan values are read first. The service type and the combined 市町村/7X
                        ' flag keep their plan values even when the actual record is used below.
                        iサービス種類 = fc.ToInt(.サービス種類, False)
                        サービスコード = .サービスコード
                        Isオプション行 = .Isオプション行

                        ' Marks a row whose plan runs 00:00 to 23:59, which is treated as having
                        ' no real time band.
                        Is時間帯区分が設定されていない行の上段時間情報が記載されたか = "00:00" = fc.d日付関係.時間HM(.サービス開始_日時, False) AndAlso "23:59" = fc.d日付関係.時間HM(.サービス終了_日時, False)

                        Is小規模多機能_初期加算の期間_スケジュール = .Is小規模多機能_初期加算の期間_スケジュール
                        Is地域密着型_7X_初期加算行 = .Is地域密着型_7X_初期加算行
                        Is地域密着型_7X_減算独立行 = .Is地域密着型_7X_減算独立行
                        Is市町村独自加算行か7X_減算独立行 = .Is市町村独自加算行 OrElse .Is地域密着型_7X_減算独立行
                        Is夜間訪問_基本_スケジュール = .Is夜間訪問_基本_スケジュール
                        サービス開始_日時 = .サービス開始_日時
                        サービス終了_日時 = .サービス終了_日時
                        Is通院乗降 = .Is通院乗降

                        小規模_通いサービス上段_サービス種類印刷行 = .Is小規模多機能_提供票ビュー用_サービス種別_通い
                        小規模_訪問介護サービス上段_サービス種類印刷行 = .Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護
                        小規模_宿泊サービス上段_サービス種類印刷行 = .Is小規模多機能_提供票ビュー用_サービス種別_宿泊
                        小規模_訪問看護サービス上段_サービス種類印刷行 = .Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護
                        この位置を印字すべき時間帯情報のセット = "00:00" = fc.d日付関係.時間HM(.サービス開始_日時, False) AndAlso "00:00" = fc.d日付関係.時間HM(.サービス終了_日時, False)

                    End With

                    ' When the plan has no start date, the row exists only as an actual record, so
                    ' its times and flags are taken from the actual data instead.
                    If mAdo.isNullDate(サービス開始_日時) = True Then '（サービス開始日時 = Nothing ） Then

                        If v実績 IsNot Nothing Then
                            With v実績
                                サービスコード = .サービスコード

                                Isオプション行 = .Isオプション行

                                Is時間帯区分が設定されていない行の上段時間情報が記載されたか = "00:00" = fc.d日付関係.時間HM(.サービス開始_日時, False) AndAlso "23:59" = fc.d日付関係.時間HM(.サービス終了_日時, False)

                                Is小規模多機能_初期加算の期間_スケジュール = .Is小規模多機能_初期加算の期間_スケジュール
                                Is地域密着型_7X_初期加算行 = .Is地域密着型_7X_初期加算行
                                Is地域密着型_7X_減算独立行 = .Is地域密着型_7X_減算独立行
                                Is夜間訪問_基本_スケジュール = .Is夜間訪問_基本_スケジュール
                                サービス開始_日時 = .サービス開始_日時
                                Is通院乗降 = .Is通院乗降
                                サービス終了_日時 = .サービス終了_日時

                                小規模_通いサービス上段_サービス種類印刷行 = .Is小規模多機能_提供票ビュー用_サービス種別_通い
                                小規模_訪問介護サービス上段_サービス種類印刷行 = .Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護
                                小規模_宿泊サービス上段_サービス種類印刷行 = .Is小規模多機能_提供票ビュー用_サービス種別_宿泊
                                小規模_訪問看護サービス上段_サービス種類印刷行 = .Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護

                                この位置を印字すべき時間帯情報のセット = "00:00" = fc.d日付関係.時間HM(.サービス開始_日時, False) AndAlso "00:00" = fc.d日付関係.時間HM(.サービス終了_日時, False)

                            End With
                        End If
                    End If

                    ' In VB, And binds tighter than Or, so the service-code check applies only to
                    ' type 71. For example, type 61 counts whatever its code, while type 71 counts
                    ' only when its code starts with "2".
                    If iサービス種類 = 61 Or iサービス種類 = 65 Or iサービス種類 = 66 Or iサービス種類 = 73 Or iサービス種類 = 75 Or iサービス種類 = 71 And Mid(サービスコード, 1, 1) = "2" Then

                        If PropIni.Print月一サービス_実回数印刷 Then
                            is限度計算に加算 = True
                        End If

                    ElseIf iサービス種類 = 76 OrElse iサービス種類 = 77 Then
                        ' For types 76 and 77, only non-option rows that are not 7X initial add-on
                        ' rows are counted.
                        If PropIni.Print月一サービス_実回数印刷 Then
                            If Isオプション行 Then
                                If Is市町村独自加算行か7X_減算独立行 Then
                                Else
                                End If
                            Else
                                If Is地域密着型_7X_初期加算行 Then
                                Else
                                    is限度計算に加算 = True
                                End If
                            End If
                        End If

                    End If

                    ' The first matching branch decides whether the time band is printed. For
                    ' example, type 17 never prints a time, and type 99 hides it only when it runs
                    ' from 0:00 to 23:59.
                    Dim この名称の前の時間も印字する As Boolean = True
                    If iサービス種類 = 38 Or iサービス種類 = 39 Then
                        この名称の前の時間も印字する = False
                    ElseIf この位置を印字すべき時間帯情報のセット = True Then
                        この名称の前の時間も印字する = False
                    ElseIf iサービス種類 = 17 Or iサービス種類 = 67 Then
                        この名称の前の時間も印字する = False
                    ElseIf 21 <= iサービス種類 And iサービス種類 <= 26 Then
                        この名称の前の時間も印字する = False
                    ElseIf 27 <= iサービス種類 And iサービス種類 <= 28 Then
                        この名称の前の時間も印字する = False
                    ElseIf iサービス種類 = 73 OrElse iサービス種類 = 75 OrElse iサービス種類 = 76 OrElse iサービス種類 = 77 Then
                        ' For these types, all-day rows, initial-period schedules and option rows
                        ' hide the time. 7X initial add-on and 市町村/7X reduction rows hide it as
                        ' well.
                        If Is時間帯区分が設定されていない行の上段時間情報が記載されたか OrElse _
                            Is小規模多機能_初期加算の期間_スケジュール OrElse _
                            Isオプション行 Then
                            この名称の前の時間も印字する = False
                        End If
                        '地域密着7Xなら、初期の時は一行目は印字。減算は2行目3行目減算ラインの時だけ
                        If Is地域密着型_7X_初期加算行 Then
                            この名称の前の時間も印字する = False
                        End If
                        If Is市町村独自加算行か7X_減算独立行 Then この名称の前の時間も印字する = False
                    ElseIf iサービス種類 = 71 Then

                        ' Type 71 hides the time for basic night-visit schedules, option rows, and
                        ' 市町村/7X reduction rows.
                        If Is夜間訪問_基本_スケジュール OrElse Isオプション行 Then
                            この名称の前の時間も印字する = False
                        End If
                        If Is市町村独自加算行か7X_減算独立行 Then
                            この名称の前の時間も印字する = False
                        End If
                    ElseIf iサービス種類 = 99 Then

                        ' Compares as dates so that "0:00" and "00:00" are treated as equal.
                        If CDate("0:00") = CDate(fc.d日付関係.時間HM(サービス開始_日時, False)) AndAlso CDate("23:59") = CDate(fc.d日付関係.時間HM(サービス終了_日時, False)) Then
                            この名称の前の時間も印字する = False
                        End If
                    ElseIf Is地域密着型_7X_減算独立行 Then
                        この名称の前の時間も印字する = False
                    ElseIf Isオプション行 Then
                        この名称の前の時間も印字する = False
                    End If

                    ' With the 小規模多機能 edition authenticated and the display flag on, the range
                    ' fits on one line, with the service kind on the second line. Otherwise the
                    ' start and "～" go on line one and the end time on line two.
                    If この名称の前の時間も印字する = True Then

                        .Text1 = fc.d日付関係.時間HM(サービス開始_日時, False)
                        ' Rows flagged 通院乗降 show only the start time.
                        If Is通院乗降 = True Then
                        Else
                            If fc.Is小規模多機能版_認証済み AndAlso PropRes.Is小多機能サービス種別表示 Then
                                ' With 09:00 to 17:00 this gives "09:00～17:00".
                                .Text1 &= "～" & fc.d日付関係.時間HM(サービス終了_日時, False)

                                If 小規模_通いサービス上段_サービス種類印刷行 Then
                                    .Text2 = "　(通い)"
                                ElseIf 小規模_訪問介護サービス上段_サービス種類印刷行 Then
                                    ' The visit label names the care type only in the 複合型 edition.
                                    If fc.Is複合型サービス版_認証済み Then
                                        .Text2 = "　(訪問介護)"
                                    Else
                                        .Text2 = "　(訪問)"
                                    End If
                                ElseIf 小規模_訪問看護サービス上段_サービス種類印刷行 Then
                                    .Text2 = "　(訪問看護)"
                                End If
                            Else

                                .Text1 &= " ～"
                                ' Otherwise, for example, line one reads "09:00 ～" and line two
                                ' reads "   17:00".
                                .Text2 = "   " & fc.d日付関係.時間HM(サービス終了_日時, False)
                            End If
                        End If
                    Else

                        ' When no time is printed, only overnight-stay rows in the 小規模多機能 edition
                        ' get a label, and option rows are skipped.
                        If fc.Is小規模多機能版_認証済み Then

                            If 小規模_宿泊サービス上段_サービス種類印刷行 AndAlso PropRes.Is小多機能サービス種別表示 Then
                                If Isオプション行 Then
                                Else
                                    .Text1 = "　(宿泊)"
                                End If
                            End If
                        End If
                    End If
                End If

                ' Remembers this row's time-band cell. The next row, the separator frame and the
                ' footer are all positioned from it.
                indexHedder = pageDataList.Count - 1

            End With

            '<<提供票　下段　サービス名及び　事業者及び　単位数>>

            Dim 中山間地域_事業所加算の時は特殊印刷 As Boolean = False 'スケジュール　１月に１回　においては　一ヶ月に1回限度回数をここに印刷

            ' Per-day counts are suppressed for monthly-unit rows and for 特地 or 処遇改善 add-on rows.
            ' Either the plan or the actual unit can trigger this.
            If io行数 < i予定と実績マージ済み_提供票リスト.Count Then

                If i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.算定単位 = en.スケジュール_算定単位.一月につき OrElse _
                    i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.Is特地加算行か介護職員処遇改善加算行 Then
                    '１月に１度なら印刷しない
                    中山間地域_事業所加算の時は特殊印刷 = True
                End If

                If i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.算定単位 = en.スケジュール_算定単位.一月につき OrElse _
                    i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.Is特地加算行か介護職員処遇改善加算行 Then
                    '１月に１度なら印刷しない
                    中山間地域_事業所加算の時は特殊印刷 = True
                End If

            End If

            'Is限度管理外 = True時の色
            currentCell = currentCell.CellCopy(pageDataList.Item(CurrentTopHedder + 1), pageDataList, en.印刷セル_コピー方向.下, 1)
            ' Service-name cell, copied down from the cell one slot after CurrentTopHedder: the
            ' header's service column on the first row, then the previous row's name cell.
            With currentCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .FontName = "ＭＳ Ｐゴシック"
                .Fontsize = 10
                .FontBold = 1
                .height = 80
                .Text1 = ""
                .Text2 = ""
                .Text3 = ""

                ' Outside this block only the frameless overlay is added, which keeps the
                ' one-cell-per-slot index pattern intact for the next row.
                If io行数 < i予定と実績マージ済み_提供票リスト.Count Then
                    .FontColor = c行色

                    '※実サービス時間数の印刷（とりあえず介護保険本サービス (実サービス時間数 > 0) のみ）
                    実サービス時間数 = i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.訪問介護_実サービス時間数
                    is福祉用具 = i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.Is福祉用具

                    福祉用具商品名 = i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.福祉用具用_商品名
                    ' An empty product name falls back to the product code.
                    If "" = 福祉用具商品名 Then
                        福祉用具商品名 = i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.福祉用具用_商品コード
                    End If

                    sサービス名 = i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.サービス名称
                    ' Type 99 rows take their name from the non-insurance service record looked up
                    ' by 保険外コード.
                    If 99 = fc.ToInt(i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.サービス種類, False) Then
                        '自費サービス情報より名称を取得する
                        sサービス名 = mCashManager.Get保険外サービス情報(i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.保険外コード).課金名称
                    End If
                    ' An empty plan name means the row is actual-only, so the minutes, equipment
                    ' flag, product and name are all re-read from the actual record.
                    If "" = sサービス名 Then
                        実サービス時間数 = i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.訪問介護_実サービス時間数
                        is福祉用具 = i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.Is福祉用具

                        福祉用具商品名 = i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.福祉用具用_商品名
                        If "" = 福祉用具商品名 Then
                            福祉用具商品名 = i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.福祉用具用_商品コード
                        End If

                        sサービス名 = i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.サービス名称
                        If 99 = fc.ToInt(i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.サービス種類, False) Then
                            '自費サービス情報より名称を取得する
                            sサービス名 = mCashManager.Get保険外サービス情報(i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.保険外コード).課金名称
                        End If
                    End If

                    .Text1 = sサービス名
                    ' Names longer than 8 characters split 8 plus the rest. Longer than 16, the
                    ' font shrinks to 8 and the split is 10 plus the rest, so a 20-character name
                    ' prints as 10 and 10.
                    If 8 < Len(sサービス名) Then
                        .Text1 = Mid(sサービス名, 1, 8)
                        .Text2 = Mid(sサービス名, 9)
                        If 16 < Len(sサービス名) Then
                            .Fontsize = 8
                            .Text1 = Mid(sサービス名, 1, 10)
                            .Text2 = Mid(sサービス名, 11)
                        End If
                    End If

                    ' When minutes are printed by the overlay, the second line is given a
                    ' full-width space so it is not empty.
                    If 0 < 実サービス時間数 Then
                        If "" = .Text2 Then
                            .Text2 = "　"
                        End If
                    End If

                    ' A name still empty after both lookups is printed as "??" in red.
                    If "" = sサービス名 Then
                        'エラー情報は赤文字
                        .FontColor = Color.Red
                        .Text1 = "??" & .Text1
                    End If

                    ' Both the ini option and the dialog option must be on. The product name, cut
                    ' to 22 half-width characters, then takes line two, but a service name over 12
                    ' characters splits 11 plus the rest, and that remainder replaces it on line
                    ' two.
                    If PropIni.PrintOption利用提供票_福祉用具で商品名を印刷 Then
                        If is福祉用具 AndAlso PropRes.DlgPrint利用提供票_福祉用具で商品名を印刷 = True Then
                            If 福祉用具商品名 <> "" Then
                                .FontName = "ＭＳ ゴシック"
                                .Fontsize = 7
                                .Text2 = fc.s文字関係.Mid_半角文字数指定(福祉用具商品名, 22, True)
                                If 12 < Len(sサービス名) Then
                                    .Text1 = Mid(sサービス名, 1, 11)
                                    .Text2 = Mid(sサービス名, 12)
                                Else
                                    .Text1 = sサービス名
                                End If
                            End If
                        End If
                    End If

                    ' Frameless copy at the same position that right-aligns "(N分)" on its second
                    ' line. The trailing full-width spaces leave room at the right edge.
                    With currentCell.CellCopy(pageDataList, en.印刷セル_コピー方向.同位置)
                        .NoFrame = True
                        ' No minutes are shown on 処遇改善 or 特地/中山間 add-on rows, even when 実サービス時間数
                        ' is positive.
                        If i予定と実績マージ済み_提供票リスト.Item(i行)(False).Is介護職員処遇改善加算行 OrElse _
                            i予定と実績マージ済み_提供票リスト.Item(i行)(False).Is特地加算行や中山間地域行 Then
                        Else
                            If 0 < 実サービス時間数 Then
                                .FontName = "ＭＳ ゴシック"
                                .Fontsize = 8
                                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                                .Text1 = "　　　　"
                                .Text2 = String.Format("({0}分)　　　　", 実サービス時間数) '空白は単位の部分いちよう
                            End If
                        End If
                    End With

                Else
                    With currentCell.CellCopy(pageDataList, en.印刷セル_コピー方向.同位置)
                        .NoFrame = True
                    End With
                End If

            End With

            'Is限度管理外の色    ''''''''''改行の処理
            currentCell = currentCell.CellCopy(pageDataList.Item(CurrentTopHedder + 2 + 1), pageDataList, en.印刷セル_コピー方向.下, 1)
            ' Provider cell, copied down from the slot three after CurrentTopHedder. That slot is
            ' the header provider column on the first row, then the previous row's provider cell.
            With currentCell
                .FontName = "ＭＳ Ｐゴシック"
                .Fontsize = 9
                .FontBold = 0
                .height = 80
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = ""
                .Text2 = ""
                .Text3 = ""

                If io行数 < i予定と実績マージ済み_提供票リスト.Count Then
                    .FontColor = c行色

                    Dim c事業者名 As String = Get明細提供事業所名(i予定と実績マージ済み_提供票リスト.Item(i行))
                    ' The provider name is broken at width 10 and resized so indices 1 to 3 exist.
                    ' The result fills up to three lines.
                    work = fc.s文字関係.RedimPreserve(m印刷処理.MakeSentence(c事業者名, 10, vbCrLf, False), 3)
                    .Text1 = work(1)
                    .Text2 = work(2)
                    .Text3 = work(3)
                    ' When three lines are needed, the name is re-broken at width 11 and only two
                    ' lines are kept.
                    If .Text3 <> "" Then
                        .FontName = "ＭＳ Ｐゴシック"
                        .Fontsize = 9
                        work = m印刷処理.MakeSentence(c事業者名, 11, vbCrLf, False)
                        .Text1 = work(1)
                        .Text2 = work(2)
                        .Text3 = ""
                    End If
                End If
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター

            End With

            '<<提供票　下段　予定　日付別回数>>

            'Is限度管理外の色     
            CurrentTopJissekiHedder = indexYoubi
            ' Plan label cell, copied down from the weekday label on the first row and from the
            ' previous row's actual label afterwards.
            currentCell = currentCell.CellCopy(pageDataList.Item(CurrentTopJissekiHedder), pageDataList, en.印刷セル_コピー方向.下, 1)
            With currentCell
                .FontColor = Color.Black
                .NoFrame = False
                .FontName = "ＭＳ ゴシック"
                ' Plan and actual rows are 40 each, so together they match the 80-high cells to
                ' their left.
                .height = 40 '（現行の半分(40)で印刷）
                .Text1 = "予定"
            End With

            vIndex_Jyosyaku = pageDataList.Count - 1


            For c = 1 To 31
                ' CurrentTopJissekiHedder + c is the cell above for day c: the weekday row at
                ' first, then the previous row's actual cells.
                currentCell = currentCell.CellCopy(pageDataList.Item(CurrentTopJissekiHedder + c), pageDataList, en.印刷セル_コピー方向.下, 1)
                With currentCell
                    .NoFrame = False

                    .BackColor = Color.White

                    i予備計算中の月日付 = DateSerial(fc.d日付関係.西暦Y_Int(PropRes.DlgPrintTaisyoNengetu), fc.d日付関係.西暦M_Int(PropRes.DlgPrintTaisyoNengetu), c)

                    dt = "" & CStr(fc.d日付関係.西暦Y_Int(PropRes.DlgPrintTaisyoNengetu)) & "-" & CStr(fc.d日付関係.西暦M_Int(PropRes.DlgPrintTaisyoNengetu)) & "-" & CStr(c)
                    ' Only existing days get weekend or holiday shading. Columns past the month's
                    ' end stay white and empty.
                    If IsDate(dt) Then
                        t_1_1_ = fc.d日付関係.曜日_Index(i予備計算中の月日付, True)
                        If t_1_1_ <= 1 Or t_1_1_ = 7 Then
                            .BackColor = c_1_1_
                        ElseIf mCashManager.Holiday.IsHoliday(i予備計算中の月日付) Then
                            .BackColor = c_1_1_
                        End If
                    End If

                    .NoFrame = False
                    .FontColor = Color.Black
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 11
                    .FontBold = True
                    .height = 40
                    .Text1 = ""
                    .Text2 = ""
                    .Text3 = ""

                    If i行 < i予定と実績マージ済み_提供票リスト.Count Then
                        ' Daily plan counts come from サービス日(8, c). They are printed only when
                        ' positive and when neither monthly suppression nor a 中山間 add-on row
                        ' applies.
                        If 中山間地域_事業所加算の時は特殊印刷 = False AndAlso _
                            i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.Is中山間地域_事業所加算行 = False AndAlso _
                            i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.日付リスト.サービス日(8, c) > 0 Then
                            .Text1 = i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.日付リスト.サービス日(8, c)
                        End If
                    End If
                End With
            Next

            ' After For c = 1 To 31, c is 32, so this copies down from the cell just right of day
            ' 31, which is the total column.
            currentCell = currentCell.CellCopy(pageDataList.Item(CurrentTopJissekiHedder + c), pageDataList, en.印刷セル_コピー方向.下, 1)

            With currentCell
                .NoFrame = False
                .BackColor = Color.White
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
                .FontBold = True
                .FontColor = Color.Black
                .height = 40
                .Text1 = ""
                .Text2 = ""
                .Text3 = ""
                If io行数 < i予定と実績マージ済み_提供票リスト.Count Then
                    .FontColor = c行色

                    'サービス月計
                    If i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.日付リスト.サービス日(0, 0) > 0 Then

                        '福祉用具、単位が一単位なら、一ヶ月合計単位なので。
                        'スケジュール時ユーザ画面では、一月単位の時は単位一と定めて良い
                        If (i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.Is福祉用具 OrElse _
                            (i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.Is夜間訪問_基本_スケジュール AndAlso _
                             i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.Is日割タイプ = False)) Then
                            .Text1 = "1"
                        Else
                            .Text1 = i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.日付リスト.サービス日(0, 0)

                        End If

                    End If

                    ' 特地, 中山間 and 処遇改善 add-on rows always show "1".
                    If i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.Is特地加算行 OrElse _
                        i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.Is中山間地域_事業所加算行 OrElse _
                        i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.Is介護職員処遇改善加算行 Then  '処遇改善加算
                        .Text1 = "1"
                    Else
                        ' Counted per-month services and municipal add-on rows append "(n)" using
                        ' 公費含む回数(8). Municipal rows always show n as 1.
                        If is限度計算に加算 = True OrElse _
                            i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.Is市町村独自加算行 Then
                            If i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.公費含む回数(8) > 0 Then

                                .Fontsize = 9
                                .FontBold = False

                                ' Pads the total to two characters before the suffix. For example,
                                ' "5" with n = 3 becomes " 5(3)", and an empty total becomes "
                                ' (3)".
                                If Len(.Text1) = 0 Then
                                    .Text1 = "  "
                                End If
                                If Len(.Text1) = 1 Then
                                    .Text1 = " " & .Text1
                                End If

                                Dim 限度含む回数 As Integer = i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.公費含む回数(8)
                                If i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.Is市町村独自加算行 Then
                                    限度含む回数 = 1
                                End If

                                .Text1 &= "(" & CStr(限度含む回数) & ")"

                            End If
                        End If
                    End If

                End If
            End With

            '<<提供票　下段　実績　日付別回数>>
            'Is限度管理外の色     
            currentCell = currentCell.CellCopy(pageDataList.Item(vIndex_Jyosyaku), pageDataList, en.印刷セル_コピー方向.下, 1)

            ' Actual label cell, placed under this row's plan label.
            With currentCell
                .FontColor = Color.Black
                .NoFrame = False
                .height = 40 '（現行の半分(40)で印刷）
                .Text1 = "実績"
            End With

            ' The next row's plan label is copied down from this actual label.
            indexYoubi = pageDataList.Count - 1

            For c = 1 To 31
                currentCell = currentCell.CellCopy(pageDataList.Item(vIndex_Jyosyaku + c), pageDataList, en.印刷セル_コピー方向.下, 1)
                With currentCell
                    .NoFrame = False

                    ' Every actual day cell is shaded, unlike the plan row, which shades only
                    ' weekends and holidays.
                    .BackColor = c_1_1_
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 11
                    .FontBold = True
                    .FontColor = Color.Black
                    .height = 40
                    .Text1 = ""
                    .Text2 = ""
                    .Text3 = ""

                    If i行 < i予定と実績マージ済み_提供票リスト.Count Then
                        ' The 中山間 flag is checked on both plan and actual records before printing
                        ' the actual daily count.
                        If 中山間地域_事業所加算の時は特殊印刷 = False AndAlso _
                            i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.Is中山間地域_事業所加算行 = False AndAlso _
                            i予定と実績マージ済み_提供票リスト.Item(i行).予定_提供票.Is中山間地域_事業所加算行 = False AndAlso _
                            i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.日付リスト.サービス日(8, c) > 0 Then
                            .Text1 = i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.日付リスト.サービス日(8, c)
                            ' Actual counts turn red only when printing in 実績 mode.
                            If isプランまたは実績 = en.プランまたは実績.実績 Then
                                .FontColor = Color.Red
                            End If
                        End If
                    End If

                End With
            Next
            ' c is 32 again here, so this reaches the plan row's total cell.
            currentCell = currentCell.CellCopy(pageDataList.Item(vIndex_Jyosyaku + c), pageDataList, en.印刷セル_コピー方向.下, 1)

            With currentCell
                .NoFrame = False
                .BackColor = c_1_1_
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
                .FontBold = True
                .FontColor = Color.Black
                .height = 40
                .Text1 = ""
                .Text2 = ""
                .Text3 = ""

                If io行数 < i予定と実績マージ済み_提供票リスト.Count Then
                    .FontColor = c行色

                    ' Same total rules as the plan row, applied to the actual record.
                    If i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.日付リスト.サービス日(0, 0) > 0 Then

                        If (i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.Is福祉用具 OrElse _
                            (i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.Is夜間訪問_基本_スケジュール AndAlso _
                             i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.Is日割タイプ = False)) Then
                            .Text1 = "1"
                        Else
                            .Text1 = i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.日付リスト.サービス日(0, 0)
                        End If

                    End If

                    If i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.Is特地加算行 OrElse _
                        i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.Is中山間地域_事業所加算行 OrElse _
                        i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.Is介護職員処遇改善加算行 Then                                      '処遇改善加算は１と定める
                        .Text1 = "1"
                    Else
                        ' Same "(n)" suffix and padding as the plan total, taken from the actual
                        ' record's 公費含む回数(8).
                        If is限度計算に加算 = True OrElse _
                            i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.Is市町村独自加算行 Then
                            If i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.公費含む回数(8) > 0 Then

                                .Fontsize = 9
                                .FontBold = False

                                If Len(.Text1) = 0 Then
                                    .Text1 = "  "
                                End If
                                If Len(.Text1) = 1 Then
                                    .Text1 = " " & .Text1
                                End If

                                Dim 限度含む回数 As Integer = i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.公費含む回数(8)
                                If i予定と実績マージ済み_提供票リスト.Item(i行).実績_提供票.Is市町村独自加算行 Then
                                    限度含む回数 = 1
                                End If

                                .Text1 &= "(" & CStr(限度含む回数) & ")"

                            End If
                        End If
                    End If

                    ' In 実績 mode the actual total is red, overriding any grey row colour set
                    ' above.
                    If isプランまたは実績 = en.プランまたは実績.実績 Then    '赤文字
                        .FontColor = Color.Red
                    End If
                End If
            End With

            '###区切り行の処理
            '(小計行　）罫線だけである。

            currentCell = New c印刷_Cell

            ' Bold frame spanning the full width at the height of this row's time-band cell. It
            ' separates the detail rows.
            pageDataList.Add(currentCell)

            With currentCell
                .FrameBold = 4
                .left = pageDataList.Item(indexHedder).left
                .height = pageDataList.Item(indexHedder).height
                .top = pageDataList.Item(indexHedder).top
                .width = RightMargin  '180 * 15
            End With

            ' io行数 advances only for rows that had data, so after the loop it points at the first
            ' row not yet printed.
            If io行数 < i予定と実績マージ済み_提供票リスト.Count Then
                io行数 += 1
            End If

        Next

        '　罫線下部の　実績報告欄   実績印刷の時は印刷しない

        currentCell = New c印刷_Cell

        pageDataList.Add(currentCell)

        ' Program info footer, right-aligned at the right margin with zero width. It sits 10 below
        ' the last row's time-band cell.
        With currentCell
            .FontColor = Color.Black
            .NoFrame = True
            .left = RightMargin
            .width = 0

            .top = pageDataList.Item(indexHedder).top + pageDataList.Item(indexHedder).height + 10
            .height = 30

            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 6
            .Text1 = getプログラム情報()
        End With

        ' Records whether the report line was added on this page. It is reset on every call.
        mIs実績報告欄印刷 = False
        ' The report line is added only for plan prints of the 提供票 when the ini option is on.
        If is利用票または提供票 = en.利用票または提供票.提供票 AndAlso _
            isプランまたは実績 = en.プランまたは実績.プラン AndAlso _
            PropIni.Is印刷_実績報告記入欄あり Then
            ' Copy of the footer cell at the same position, moved 14 further down and to left 50,
            ' with an underline for handwritten entries.
            currentCell = currentCell.CellCopy(currentCell, pageDataList, en.印刷セル_コピー方向.同位置, 1)
            With currentCell
                .FontColor = Color.Black
                .top += (10 + 4)
                .left = 50
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .WithUnderLine = 6
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
                .Text1 = "実施結果：□計画通り　□変更あり　　実績単位数：　　　　　単位 "
            End With
            mIs実績報告欄印刷 = True
        End If


    End Sub

#End Region

End Class
