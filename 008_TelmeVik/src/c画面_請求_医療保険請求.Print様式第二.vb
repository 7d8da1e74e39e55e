' Builds page layouts, as lists of print cells, for the visiting-nursing claim form 様式第二, and also
' the remarks area of 様式第一. Print様式第二 cuts the input into runs of consecutive records that share a
' billing month. For each run, m_集計2Print様式第二 sorts by insurer number and sums figures per
' grouping number into insurance-category slots and public-expense slots. It emits a page whenever
' that number changes and again after the last record. Each page is drawn by calling the header,
' detail and footer routines in turn on one pdList, which is then appended to pdListOfList and
' replaced by a new list. The members pageカウント and 公費種類数, the setting m請求先_様式二 and the mA4_ layout
' values are shared with the rest of the class.
Partial Public Class c画面_請求_医療保険請求
    Inherits c画面_基本

#Region "訪問看護療養費支給(不支給)申請書兼決定通知書(様式第一)"


    ''' <summary>
    ''' Draws the remarks area of the second page of 様式第一: a bold-framed 1560×1300 box, a "備考"
    ''' caption laid over its top, and a paper-size note placed at the bottom edge of the page.
    ''' </summary>
    Private Sub Print様式第一_P2_Footer(ByVal i医療請求データリスト As cデータ_医療_保険請求, _
                               ByRef pdList As List(Of c印刷_Cell))
        Dim cinfo As c印刷_Cell = New c印刷_Cell

        cinfo = New c印刷_Cell(pdList)
        With cinfo
            .top = mA4_上端_top + 1220
            .left = mA4_左端_left + 30
            .width = 1560
            .height = 1300

            .NoFrame = False
            .FrameBold = 4
        End With

        ' The copy stays at the same position, then is narrowed and left unframed, so the caption
        ' sits inside the box's top-left corner instead of drawing a second frame.
        cinfo = cinfo.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With cinfo
            .left = mA4_左端_left + 60
            .width = 100
            .height = 40
            .NoFrame = True

            .FontSet(9, "ＭＳ ゴシック", False)
            .Text1 = "備　　　考"
        End With

        cinfo = cinfo.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cinfo
            ' The top is set absolutely rather than taken from the caption: mA4_たて_height +
            ' mA4_上端_top puts the note just under the printable height, outside the remarks box.
            .top = mA4_たて_height + mA4_上端_top
            .left = mA4_左端_left + 80
            .width = 800
            .height = 40

            .NoFrame = True
            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "備考　この用紙は、日本工業規格A列4番とすること。"
        End With
    End Sub


#End Region


#Region "様式第二"


    ''' <summary>
    ''' Splits the claims into runs of consecutive records with the same 出力対象年月 and hands each run
    ''' to m_集計2Print様式第二, which appends finished pages to pdListOfList. Records are not sorted
    ''' here, so a month that appears in two separate runs gets two separate sets of pages. Empty
    ''' input prints nothing and leaves pdList as a new empty list.
    ''' </summary>
    Public Sub Print様式第二(ByVal i医療請求データリスト As List(Of cデータ_医療_保険請求), _
                      ByRef pdList As List(Of c印刷_Cell), _
                      ByRef pdListOfList As List(Of List(Of c印刷_Cell)))
        Dim 対象月別 As New List(Of cデータ_医療_保険請求)
        Dim year月 As Integer = 0
        Dim 月内の行数カウント As Integer = 0
        pdList = New List(Of c印刷_Cell)

        For Each data As cデータ_医療_保険請求 In i医療請求データリスト
            ' 月内の行数カウント counts every record seen so far and never resets, so after the first
            ' record this is purely a month-change test. The pending run is flushed before the new
            ' month's record joins it. The run list 対象月別 is emptied by the Clear inside the
            ' callee, and that is what starts the next month fresh.
            If 0 < 月内の行数カウント AndAlso year月 <> data.出力対象年月 Then
                'まとめて印刷
                m_集計2Print様式第二(対象月別, pdList, pdListOfList)
            End If

            対象月別.Add(data)
            year月 = data.出力対象年月   '年月が切り替わる場合判定するため格納する
            月内の行数カウント += 1

            ' Because the counter is never reset, this fires only on the last record and flushes
            ' whatever run is pending. Example: months 202401, 202401, 202402 give a first flush
            ' at the third record with two records, then a final flush here with one.
            If 月内の行数カウント = i医療請求データリスト.Count Then
                m_集計2Print様式第二(対象月別, pdList, pdListOfList)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds the pages for one month. When the grouping number changes, it emits a page for the
    ''' group just finished. The grouping number drops the first two characters for retiree records
    ''' and maps merged designated cities to their prefecture number, so several insurers can share
    ''' one page. Insurance totals go into category slots 0–6, and public-expense totals go into
    ''' slots indexed by the first two digits of the payer number.
    ''' </summary>
    Private Sub m_集計2Print様式第二(ByVal i対象年月別_医療請求データリスト As List(Of cデータ_医療_保険請求), _
                                     ByRef pdList As List(Of c印刷_Cell), _
                                     ByRef pdListOfList As List(Of List(Of c印刷_Cell)))

        Dim i医療請求データリスト As List(Of cデータ_医療_保険請求)
        i医療請求データリスト = 医療請求_集計.保険者番号でソート(i対象年月別_医療請求データリスト)
        ' Clearing the caller's list here is what resets the month run in Print様式第二. The loop
        ' below uses only the sorted list returned on the line above.
        i対象年月別_医療請求データリスト.Clear()

        ' data holds the previous record. When a group ends, the page header is printed from it,
        ' so the header fields come from the group's last record.
        Dim data As New cデータ_医療_保険請求
        Dim str As String = ""


        '国民健康保険(一般被保険者)
        '   退職被保険者等(本人)
        '   退職被保険者等(本人)一般
        '   退職被保険者等(本人)６歳未満
        '   退職被保険者等(被扶養者)

        Dim iRyoyouhiList(7) As 医療請求様式データ  '全ケース数
        ' The index is the numeric value of a payer number's first two characters, so slots 0–99
        ' are reachable. Each slot sums the public-expense figures for that payer kind within the
        ' current group.
        Dim iKoHifutansha(100) As 医療請求様式データ  '公費担当者番号(1-99)


        Dim i As Integer = 0
        For i = 0 To iRyoyouhiList.Length - 1
            iRyoyouhiList(i) = New 医療請求様式データ
        Next

        Dim k As Integer = 0
        For k = 0 To iKoHifutansha.Length - 1
            iKoHifutansha(k) = New 医療請求様式データ
        Next

        Dim rowCount As Integer = 0
        Dim i番号 As String = ""

        For Each 請求データ In i医療請求データリスト
            '0		 保険者番号 
            If 請求データ.保険種類 = "退職者" Then
                ' Retiree insurer numbers are grouped without their first two characters (Mid from
                ' position 3), so they land on the same page as the matching plain insurer number.
                i番号 = Mid(請求データ.保険者番号, 3)
            Else
                i番号 = 請求データ.保険者番号
            End If


            Dim 改行 As Boolean = False
            '政令市の場合
            '指定都市が一番最初だと
            '単価が指定都市のものになる。
            '１枚目
            '都道府県名+指定都市名 合計	KH	SH	KF	SF
            'xx件数	合計	指定都市	都道府県	指定都市	都道府県



            If c医療_請求_利用者情報.c医療_政令指定都市.f_Is市で一つの請求書にする政令指定都市(i番号) = True Then
                i番号 = c医療_請求_利用者情報.c医療_政令指定都市.f_Find番号_政令指定都市(i番号)  '都道府県番号に置き換え
            End If
            ' A page break is due only when a previous record exists and its grouping number
            ' differs. The first record never breaks, because nothing has been accumulated yet.
            If rowCount <> 0 Then
                If str = i番号 Then
                    改行 = False
                Else
                    改行 = True
                End If
            Else
                改行 = False
            End If

            ' The finished group is printed before the current record is added to the
            ' accumulators, so the current record starts the next page's totals.
            If True = 改行 Then

                Print様式第二_Header(data, pdList)
                Print様式第二_Detail(data, pdList, iRyoyouhiList, iKoHifutansha)
                Print様式第二_Footer(data, pdList)

                pdListOfList.Add(pdList)
                ' pageカウント is a class member and keeps counting across all months and groups.
                pageカウント += 1

                'データを初期化
                Dim m As Integer = 0
                ' The slots are cleared in place rather than recreated, so the same objects carry
                ' into the next group.
                For m = 0 To iRyoyouhiList.Length - 1
                    iRyoyouhiList(m).clear()
                Next
                Dim n As Integer = 0
                For n = 0 To iKoHifutansha.Length - 1
                    iKoHifutansha(n).clear()
                Next

                ' A new list is needed because the finished one is now held by pdListOfList, and
                ' drawing further cells into it would change the page already added.
                pdList = New List(Of c印刷_Cell)
            End If

            '公費の種類
            '担当者番号

            If "" <> 請求データ.公費負担者番号(0) Then
                Dim i1 As Integer
                ' Example: payer number "8112345" gives "81" from Mid, so the figures go to slot
                ' 81.
                i1 = fc.ToInt(Mid(請求データ.公費負担者番号(0), 1, 2), False)    '最初の二文字で番号を判定する(数値で扱う)

                If "" = 請求データ.公費負担者番号(1) Then  'その次に番号がない場合は確定
                    iKoHifutansha(i1).add公費(請求データ.実日数_公費１, 請求データ.請求金額_公費１, 請求データ.負担金額_公費１)

                Else
                    Dim i2 As Integer
                    i2 = fc.ToInt(Mid(請求データ.公費負担者番号(1), 1, 2), False)    '最初の二文字で番号を判定する(数値で扱う)

                    ' When both payers share the same two-digit kind, their days, amounts and
                    ' burdens are summed into a single add公費 call on one slot. Example: "12…" with
                    ' "12…" makes one call on slot 12. "12…" with "54…" puts the 公費１ figures in
                    ' slot 12 and the 公費２ figures in slot 54.
                    If i1 = i2 Then
                        iKoHifutansha(i1).add公費(請求データ.実日数_公費１ + 請求データ.実日数_公費２, _
                                            請求データ.請求金額_公費１ + 請求データ.請求金額_公費２, _
                                            請求データ.負担金額_公費１ + 請求データ.負担金額_公費２)
                    Else
                        iKoHifutansha(i1).add公費(請求データ.実日数_公費１, 請求データ.請求金額_公費１, 請求データ.負担金額_公費１)
                        iKoHifutansha(i2).add公費(請求データ.実日数_公費２, 請求データ.請求金額_公費２, 請求データ.負担金額_公費２)
                    End If
                End If
            End If


            '国保

            If 請求データ.保険種類 = "国保" Then
                ' National-insurance records map to slots 0–3 by 本人_家族. Any other value adds
                ' nothing to the insurance rows, although its public-expense figures above were
                ' still counted. The Debug.Print lines write only to debug output.
                Select Case 請求データ.本人_家族
                    Case "高齢"
                        Debug.Print("70歳以上一般・低所得")
                        iRyoyouhiList(0).add(請求データ.実日数_保険, 請求データ.請求金額_保険, 請求データ.様式記載用_負担額)
                    Case "高齢７"
                        Debug.Print("70歳以上７割")
                        iRyoyouhiList(1).add(請求データ.実日数_保険, 請求データ.請求金額_保険, 請求データ.様式記載用_負担額)
                    Case "本人", "家族"
                        Debug.Print("一般")
                        iRyoyouhiList(2).add(請求データ.実日数_保険, 請求データ.請求金額_保険, 請求データ.様式記載用_負担額)
                    Case "６歳"
                        Debug.Print("６歳")
                        iRyoyouhiList(3).add(請求データ.実日数_保険, 請求データ.請求金額_保険, 請求データ.様式記載用_負担額)
                End Select
            ElseIf 請求データ.保険種類 = "退職者" Then
                ' Retiree records go to slot 5 for 家族, slot 6 for 6歳, and slot 4 for every other
                ' value, including 本人. Insurance types other than 国保 and 退職者 reach no category
                ' slot.
                Select Case 請求データ.本人_家族
                    Case "家族"
                        iRyoyouhiList(5).add(請求データ.実日数_保険, 請求データ.請求金額_保険, 請求データ.様式記載用_負担額)
                    Case "６歳"
                        iRyoyouhiList(6).add(請求データ.実日数_保険, 請求データ.請求金額_保険, 請求データ.様式記載用_負担額)
                    Case Else
                        iRyoyouhiList(4).add(請求データ.実日数_保険, 請求データ.請求金額_保険, 請求データ.様式記載用_負担額)
                End Select
            End If

            rowCount += 1

            ' On the last record the open group is printed with that record as the header source,
            ' since no later record can trigger a break. Example with grouping numbers A, A, B:
            ' the break at the third record prints A's page from the second record, and this
            ' branch prints B's page. With A, A, A only this branch prints, giving one page.
            If rowCount = i医療請求データリスト.Count Then '改行なし
                Print様式第二_Header(i医療請求データリスト(rowCount - 1), pdList)
                Print様式第二_Detail(i医療請求データリスト(rowCount - 1), pdList, iRyoyouhiList, iKoHifutansha)
                Print様式第二_Footer(i医療請求データリスト(rowCount - 1), pdList)

                pdListOfList.Add(pdList)
                pageカウント += 1

                '改行なしの場合は2個になる
                Dim m As Integer = 0
                For m = 0 To iRyoyouhiList.Length - 1
                    iRyoyouhiList(m).clear()
                Next
                Dim n As Integer = 0
                For n = 0 To iKoHifutansha.Length - 1
                    iKoHifutansha(n).clear()
                Next
                pdList = New List(Of c印刷_Cell)

            Else
                ' Keeps the record just processed and its grouping number for the comparison and
                ' the header on the next pass.
                data = i医療請求データリスト(rowCount - 1)
                str = i番号
            End If


        Next
    End Sub

    ''' <summary>
    ''' Draws the page top: outer frame, billing month, title, vertical form label, station code,
    ''' addressee line, station address and name, operator name, seal mark and today's date. Most
    ''' cells are copied from the previous one in a direction (下, 右, 同位置) and then adjusted.
    ''' </summary>
    Private Sub Print様式第二_Header(ByVal i医療請求データリスト As cデータ_医療_保険請求, _
                            ByRef pdList As List(Of c印刷_Cell))
        Dim cinfo As c印刷_Cell = New c印刷_Cell

        cinfo = New c印刷_Cell(pdList)
        ' The first cell is a bold frame around the whole printable area, from the top margin down
        ' to mA4_たて_height.
        With cinfo
            .top = mA4_上端_top
            .left = mA4_左端_left
            .width = mA4_たて_width
            .height = mA4_たて_height - mA4_上端_top
            .NoFrame = False
            .FrameBold = 8
        End With


        cinfo = cinfo.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With cinfo
            .top = mA4_上端_top + 20
            .left = mA4_左端_left
            .width = 80
            .height = 40
            .NoFrame = True

            .FontSet(10, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' 出力対象年月 is turned into the first day of that month, then shown as a Japanese-era year
            ' and month followed by "分".
            .Text1 = fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(i医療請求データリスト.出力対象年月), False) & "分"
        End With

        '請求書
        Dim c請求書 As c印刷_Cell
        ' The month cell is kept so that the insurer block can be placed below it after the title
        ' and form label have moved to the right.
        c請求書 = cinfo
        cinfo = cinfo.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With cinfo
            .width = 760
            .FontSet(10, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "訪問看護療養費請求書"
        End With


        cinfo = cinfo.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With cinfo
            .top = mA4_上端_top
            ' left is set to mA4_たて_width, the right edge of the outer frame, so the form label
            ' prints in the right margin. The line breaks stack its four characters vertically.
            .left = mA4_たて_width
            .width = 60
            .height = 180

            .NoFrame = True
            .FontSet(11, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "様" & vbCrLf & "式" & vbCrLf & "第" & vbCrLf & "二"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        '保険者
        cinfo = c請求書.CellCopy(pdList, en.印刷セル_コピー方向.下)
        ' An empty 20-high cell serves only as vertical spacing under the month label.
        With cinfo
            .height = 20
            .Text1 = ""
        End With


        cinfo = cinfo.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cinfo
            .width = 180
            .height = 40

            .FontSet(9, "ＭＳ ゴシック", False)
            .NoFrame = True
            .Text1 = "保  険  者"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        cinfo = cinfo.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With cinfo
            .left = mA4_左端_left + 1000
            .width = 240

            .FontSet(8, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "ステーションコード"
        End With

        cinfo = cinfo.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cinfo
            .width = 500
            .height = 20
            .FontSet(10, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            ' Prints the prefecture number, a hyphen and the station code, right-aligned and
            ' underlined.
            .Text1 = i医療請求データリスト.都道府県番号 & " - " & i医療請求データリスト.訪問看護ステーションコード

            .WithUnderLine = 4
        End With

        ' The copy starts at the same position and is then moved to the left edge, so the
        ' addressee line shares its row with the station code.
        cinfo = cinfo.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With cinfo
            .left = mA4_左端_left
            .width = 600
            .height = 40

            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .Text1 = "　"

            '市区町村長 殿   

            Dim strNewHokenshaName As String
            Dim strNewHokenshaBango As String

            strNewHokenshaName = i医療請求データリスト.保険者名
            strNewHokenshaBango = ""


            ' This is a substring test on 保険種類, not an equality test. For matching records the
            ' insurer number is taken as six characters from position 3, mirroring the
            ' two-character strip used for page grouping.
            If 0 < InStr("退職者", i医療請求データリスト.保険種類) Then
                strNewHokenshaBango = Mid(i医療請求データリスト.保険者番号, 3, 6)   '退職者は３番目から見て欲しい
            Else
                strNewHokenshaBango = i医療請求データリスト.保険者番号
            End If

            ' For a merged designated city the number becomes the prefecture number, and the name
            ' is then looked up from that replaced number rather than taken from the record.
            If c医療_請求_利用者情報.c医療_政令指定都市.f_Is市で一つの請求書にする政令指定都市(strNewHokenshaBango) = True Then
                strNewHokenshaBango = c医療_請求_利用者情報.c医療_政令指定都市.f_Find番号_政令指定都市(strNewHokenshaBango)  '都道府県番号に置き換え
                strNewHokenshaName = c医療_請求_利用者情報.c医療_政令指定都市.f_Find都市名_政令指定都市(strNewHokenshaBango)
            End If


            ' m請求先_様式二 picks what follows the leading blank. "両方" gives both number and name,
            ' while "保険者番号" or "保険者名" gives one of them. Any other value leaves only the blank
            ' before "殿".
            If "両方" = m請求先_様式二 Then
                .Text1 = .Text1 & " " & strNewHokenshaBango & " " & strNewHokenshaName

            Else


                If "保険者番号" = m請求先_様式二 Then
                    .Text1 = .Text1 & " " & strNewHokenshaBango
                ElseIf "保険者名" = m請求先_様式二 Then
                    .Text1 = .Text1 & " " & strNewHokenshaName
                End If
            End If

            .Text1 = .Text1 & "  殿"
        End With

        '日付等
        cinfo = cinfo.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cinfo
            ' This left is the absolute value 350, not an offset from mA4_左端_left like the
            ' neighbouring cells.
            .left = 350
            .width = 350
            .Text1 = "下記のとおり請求する。"
        End With


        cinfo = cinfo.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cinfo
            .left = mA4_左端_left + 750
            .width = 270
            .height = 90

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ

            .FontSet(7, "ＭＳ ゴシック", False)
            .Text1 = "訪問看護ステーション  "
            .Text2 = "の所在地および名称    "
        End With

        'ステーション住所
        Dim rowCount As Integer = 2
        Dim strSentence(1) As String
        Dim k As Integer

        Dim strStation As String = ""
        strStation = i医療請求データリスト.訪問看護ステーションの住所地_都道府県 & _
                    i医療請求データリスト.訪問看護ステーションの住所地_市区町村 & _
                     i医療請求データリスト.訪問看護ステーションの住所地

        ' With a second address line, each line is cut to 一行あたりの文字数_ステーション住所 characters. Otherwise
        ' the combined address stays on one line if its byte length is at most twice that count,
        ' and is split by MakeSentence if not. Example: with a limit of 30, a 50-byte address
        ' prints on one line and a 70-byte address goes to MakeSentence.
        If "" <> i医療請求データリスト.訪問看護ステーションの住所地2 Then

            strSentence(0) = Mid(strStation, 1, 一行あたりの文字数_ステーション住所)
            strSentence(1) = Mid(i医療請求データリスト.訪問看護ステーションの住所地2, 1, 一行あたりの文字数_ステーション住所)

        Else
            If fc.s文字関係.LenB(strStation) <= 一行あたりの文字数_ステーション住所 * 2 Then
                rowCount = 1
                strSentence(0) = strStation
            Else
                ' MakeSentence is called twice with the same arguments. Elements 1 and 2 of its
                ' result fill the two lines, and any further text is not printed.
                strSentence(0) = m印刷処理.MakeSentence(strStation, 一行あたりの文字数_ステーション住所, vbNewLine, False)(1)
                strSentence(1) = m印刷処理.MakeSentence(strStation, 一行あたりの文字数_ステーション住所, vbNewLine, False)(2)
            End If
        End If

        cinfo = cinfo.CellCopy(pdList, en.印刷セル_コピー方向.右)
        ' Each pass fills the current cell and then copies it downward. After the loop, cinfo is a
        ' fresh cell below the last address line, and the block below reuses it for the station
        ' name.
        For k = 0 To rowCount - 1

            With cinfo
                .FontSet(6, "ＭＳ ゴシック", False)
                .Text1 = strSentence(k)
                .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 700
                .height = 30
                .BackColor = System.Drawing.Color.White
                .NoFrame = True
            End With
            cinfo = cinfo.CellCopy(cinfo, pdList, en.印刷セル_コピー方向.下, 1)
        Next

        '名称の幅長さ判定は難しい。なので明示的に改行させる

        '訪問看護ステーション
        With cinfo
            .width = 800
            .height = 60
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ


            .FontSet(6, "ＭＳ ゴシック", False)

            ' The legal name and the station name are each cut to 50 bytes (30*2-10) by midByte.
            ' The TEL line stays empty when no number is stored.
            .Text1 = PropLog.midByte(i医療請求データリスト.法人名, 30 * 2 - 10)
            .Text2 = PropLog.midByte(i医療請求データリスト.訪問看護ステーションの名称, 30 * 2 - 10)

            If "" <> i医療請求データリスト.訪問看護ステーションのTEL Then
                .Text3 = "TEL " & i医療請求データリスト.訪問看護ステーションのTEL
            Else
                .Text3 = ""
            End If
        End With


        cinfo = cinfo.CellCopy(pdList, en.印刷セル_コピー方向.下)
        '指定訪問看護事業者氏名
        With cinfo
            .left = mA4_左端_left + 750
            .FontSet(7, "ＭＳ ゴシック", False)
            .width = 700
            .height = 40
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            ' The label and the operator name together are cut to 58 bytes (29*2).
            .Text1 = PropLog.midByte("指定訪問看護事業者氏名  " & i医療請求データリスト.事業者氏名, 29 * 2)
        End With

        cinfo = cinfo.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With cinfo
            .width = 200
            .Text1 = "印"
            .FontSet(10, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
        End With

        ' The copy goes right and is then moved back to the left edge, so the date shares the
        ' operator name's row. The Tag "当日" marks this cell as holding today's date.
        cinfo = cinfo.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With cinfo
            .left = mA4_左端_left
            .width = 340


            .Text1 = fc.d日付関係.和暦YMD(fc.d日付関係.当日(), False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Tag = "当日"
        End With

    End Sub

    ''' <summary>
    ''' Draws the body. The national-insurance table has seven category rows, each with a 請求 line
    ''' filled from jData and an empty ※決定 line. The public-expense table follows, with rows taken
    ''' from the kData slots that have cases. Wide_1 tracks row tops, so each category starts where
    ''' the previous category's 決定 line ended.
    ''' </summary>
    Private Sub Print様式第二_Detail(ByVal iData As cデータ_医療_保険請求, _
                        ByRef pdList As List(Of c印刷_Cell), _
                        ByVal jData() As 医療請求様式データ, _
                    ByVal kData() As 医療請求様式データ)

        Dim iCnt As Integer


        Dim p As c印刷_Cell = New c印刷_Cell(pdList)


        '保険区分
        With p
            .top = 500
            .left = mA4_左端_left + 40
            .width = 250
            .height = 40
            .NoFrame = True
            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "国民健康保険"
        End With

        '区分枠
        p = p.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With p
            .left = mA4_左端_left + 30
            .NoFrame = False
            .FrameBold = 4
            .width = 400
            .height = 90
            .Text1 = ""
        End With


        Dim cKubun As c印刷_Cell
        cKubun = p

        p = p.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With p
            .width = 220
            .FontSet(10, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター

            .Text1 = "件　数"
        End With


        p = p.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With p
            .Text1 = "日　数"
        End With


        p = p.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With p
            .width = 260
            .Text1 = "金額"

        End With


        p = p.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With p
            .width = 300
            .Text1 = "負担金額"

        End With


        p = cKubun.CellCopy(pdList, en.印刷セル_コピー方向.下)


        Dim Head_Left As Integer
        ' The three arrays describe the same seven categories as jData slots 0–6: main label,
        ' optional sub-label, and a third line. Only slot 0 uses the third line, where its
        ' sub-label text continues.
        Dim Kubun(6) As String

        Kubun(0) = "一般被保険者"
        Kubun(1) = "一般被保険者"
        Kubun(2) = "一般被保険者"
        Kubun(3) = "一般被保険者"
        Kubun(4) = "退職者"
        Kubun(5) = "退職者"
        Kubun(6) = "退職者"

        Dim Sub_Kubun(6) As String
        Dim KubunOption(6) As String
        Sub_Kubun(0) = "(70歳以上一般・低所"
        Sub_Kubun(1) = "(70歳以上7割)"
        Sub_Kubun(2) = ""
        Sub_Kubun(3) = "(6歳)"
        Sub_Kubun(4) = "(本人)"
        Sub_Kubun(5) = "(被扶養者)"
        Sub_Kubun(6) = "(6歳)"


        KubunOption(0) = "得)"
        KubunOption(1) = ""
        KubunOption(2) = ""
        KubunOption(3) = ""
        KubunOption(4) = ""
        KubunOption(5) = ""
        KubunOption(6) = ""


        Dim Wide_1 As Integer = 630
        For iCnt = 0 To Kubun.Length - 1
            ' The label layout depends on the number of lines. One line fills a single 90-high
            ' framed cell, two lines use two 45-high cells, and three lines use three unframed
            ' 30-high cells.
            If KubunOption(iCnt) = "" Then
                If Sub_Kubun(iCnt) = "" Then
                    With p
                        .left = mA4_左端_left + 30
                        .top = Wide_1
                        .width = 290
                        .height = 90
                        .NoFrame = False
                        .FontSet(8, "ＭＳ ゴシック", False)
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .Text1 = Kubun(iCnt)
                    End With
                Else


                    With p
                        .left = mA4_左端_left + 30
                        .top = Wide_1
                        .width = 290
                        .height = 45
                        .FontSet(8, "ＭＳ ゴシック", False)
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .Text1 = Kubun(iCnt)

                    End With
                    p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
                    With p

                        .Text1 = Sub_Kubun(iCnt)
                    End With
                End If
            Else

                With p
                    .left = mA4_左端_left + 30
                    .top = Wide_1
                    .width = 290
                    .height = 30
                    .FontSet(8, "ＭＳ ゴシック", False)
                    .NoFrame = True
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター


                    .Text1 = Kubun(iCnt)
                End With
                p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
                With p
                    .Text1 = Sub_Kubun(iCnt)
                End With
                p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
                With p
                    .Text1 = KubunOption(iCnt)
                End With
            End If


            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
            With p

                .top = Wide_1
                .width = 110
                .height = 45
                .NoFrame = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' The 請求 row is a 110-wide caption cell followed by cells with the same widths as
                ' the column heads (220, 220, 260, 300).
                .Text1 = "  請求"
                .Text2 = ""
                .Text3 = ""
            End With
            Head_Left = p.left

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
            With p
                .width = 220
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ

                ' The "#,###,###" pattern has no 0 placeholder, so a zero total prints as a blank
                ' cell rather than "0".
                .Text1 = Format(jData(iCnt).件数, "#,###,###") & " "

            End With
            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
            With p
                .Text1 = Format(jData(iCnt).日数, "#,###,###") & " "

            End With
            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
            With p
                .width = 260
                .Text1 = Format(jData(iCnt).金額, "#,###,###") & " "

            End With

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
            With p
                .width = 300
                .Text1 = Format(jData(iCnt).負担金額, "#,###,###") & " "
            End With

            ' A bold frame is laid over the 請求 row. Its width of 1110 equals 110+220+220+260+300,
            ' so it spans the caption and all four figures.
            p = p.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With p
                .left = Head_Left
                .top = Wide_1
                .width = 1110
                .FrameBold = 8
            End With

            '決定
            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
            With p
                .left = Head_Left
                .width = 110
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "※決定"
                .FrameBold = 4
            End With

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
            With p
                .width = 220
                .Text1 = ""
            End With


            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
            p.width = 260

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
            p.width = 300

            ' The unframed cell below the 決定 row only supplies the top of the next category
            ' through Wide_1.
            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
            With p
                .NoFrame = True
            End With

            ' The 400-wide category frame is redrawn at this row's top, covering the 290-wide
            ' label and the 110-wide caption column.
            Dim cKubun枠 As c印刷_Cell = cKubun.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With cKubun枠
                .top = Wide_1
                .NoFrame = False
            End With

            Wide_1 = p.top
        Next
        '公費療養 総計
        p = p.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With p
            ' The public-expense section starts at a fixed top of 1320, independent of where the
            ' seventh category row ended.
            .top = 1320
            .left = mA4_左端_left + 40
            .width = 250
            .height = 40
            .NoFrame = True
            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "公費負担医療"
        End With

        Dim slct_A As New List(Of Integer)

        ' slct_A lists, in ascending order, the kData slots with at least one case.
        For iCnt = 0 To UBound(kData)
            If kData(iCnt).件数 > 0 Then
                slct_A.Add(iCnt)
            End If
        Next

        ' With the 山梨ルール option on, slots 81–83 move to the front and the others follow, each
        ' group keeping ascending order. Example: [12, 54, 82] becomes [82, 12, 54].
        If mCashManager.m初期値情報.医療看護_公費_山梨ルール_様式二 = True Then
            Dim slct_Kouhi As New List(Of Integer)
            Dim slct_Yametoku_Goki As New List(Of Integer)

            For Each val As Integer In slct_A
                If 81 <= val AndAlso 83 >= val Then
                    slct_Kouhi.Add(val)
                Else
                    slct_Yametoku_Goki.Add(val)
                End If
            Next
            slct_A = New List(Of Integer)
            For Each str As Integer In slct_Kouhi
                slct_A.Add(str)
            Next
            For Each str As Integer In slct_Yametoku_Goki
                slct_A.Add(str)
            Next
        End If

        p = p.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With p
            .left = mA4_左端_left + 30
            .NoFrame = False
            .FrameBold = 4

            .width = 400
            .height = 90
            .Text1 = ""
        End With

        Dim cKoHi_Header As c印刷_Cell
        cKoHi_Header = p

        p = p.CellCopy(pdList, en.印刷セル_コピー方向.右)

        With p
            .width = 220
            .FontSet(10, "ＭＳ ゴシック", False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "件　数"
        End With

        p = p.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With p
            .Text1 = "日　数"
        End With

        p = p.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With p
            .width = 260
            .Text1 = "金額"

        End With


        p = p.CellCopy(pdList, en.印刷セル_コピー方向.右)

        With p
            .width = 300
            .Text1 = "負担金額"

        End With


        Dim yButtom As Integer = 0

        ' The first public-expense row starts at the header's bottom. yButtom returns where that
        ' row ended and becomes the next row's top.
        Print様式第二_三_DetailExtracted_公費(cKoHi_Header.top + cKoHi_Header.height, _
                                               pdList, slct_A, 0, kData, yButtom)

        Dim newYButtom As Integer = yButtom

        '公費負担数

        公費種類数 = slct_A.Count

        ' 公費種類数 is a class member clamped to the range 3–10. Calls for positions 0 to 2 are
        ' therefore always made, and slots beyond the tenth entry of slot_A are never drawn.
        ' Example: one kind leads to calls for positions 0, 1 and 2, and twelve kinds lead to
        ' calls for positions 0 through 9.
        Select Case 公費種類数
            Case Is > 10
                公費種類数 = 10
            Case Is < 3
                公費種類数 = 3

        End Select

        For iCnt = 1 To 公費種類数 - 1

            Print様式第二_三_DetailExtracted_公費(newYButtom, _
                                                   pdList, slct_A, iCnt, kData, yButtom)

            newYButtom = yButtom
        Next


    End Sub

#End Region


End Class
