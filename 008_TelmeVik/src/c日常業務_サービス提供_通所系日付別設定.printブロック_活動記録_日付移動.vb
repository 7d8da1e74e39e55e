' Lays out the print cells for one user's day-service daily sheet and handles moving the target
' date on the client form. f_printブロック_活動記録 lays out bathing, meal, snack, fluid and
' functional-training rows. f_printブロック_お知らせ lays out two groups of notice lines, and
' s_print次回の予定_Part lays out the next-appointment header, the notices block and a closing prompt.
' Every cell is chained from an earlier one through CellCopy or Create帯Cell on the shared pdList.
' Each block function returns the bottom edge of its last relevant cell, so the caller can stack
' the next block there. Which rows appear is decided by the display flags on m初期値情報, and the date
' handlers only write クライアントForm.date対象年月日._My日付.
Option Strict Off
Option Explicit On

Imports System.Drawing
Imports VB = Microsoft.VisualBasic

Partial Public Class c日常業務_サービス提供_通所系日付別設定
    Inherits c一覧表示_基本クラス

    ''' <summary>
    ''' 全利用者情報
    ''' </summary>
    ''' <remarks></remarks>
    Public Property _p全利用者データ_リスト() As List(Of c通所系日付別設定DataSet)

    ''' <summary>
    ''' 表示用の利用者情報
    ''' </summary>
    ''' <remarks></remarks>
    Public Property _p表示用_利用者データ_リスト() As New List(Of c通所系日付別設定DataSet)

    ''' <summary>
    ''' Shared property, so one list is seen by every instance of the class.
    ''' </summary>
    Public Shared Property _p通所系保険外サービス_リスト As New List(Of cデータ_登録_保険外サービス)

    ''' <summary>
    ''' Starts at (i印刷_Left, i印刷_Top) and returns top + height of whatever cell pd機能訓練記録 ends on.
    ''' That is the last training line, the "(他 n 件)" line, the "(記録なし)" cell, or, when training is
    ''' hidden, the last meal or fluid value cell.
    ''' </summary>
    Private Function f_printブロック_活動記録(ByVal pdList As List(Of c印刷_Cell), _
                                              ByVal i利用者データ As c通所系日付別設定DataSet, _
                                              ByVal i印刷_Left As Integer, _
                                              ByVal i印刷_Top As Integer, _
                                              ByVal i印刷_Width As Integer, _
                                              ByVal grayColor As System.Drawing.Color _
                                              ) As Integer

        Dim iTop1 As Integer = i印刷_Top
        Dim i文字列早見FontSize As Integer = 9

        ' The 40 x 50 title marker is the template from which the following cells are copied, so
        ' its font and height carry into the rows below.
        Dim pdL1 As New c印刷_Cell(pdList, False, i印刷_Left, i印刷_Top, 40, 50, System.Drawing.Color.White)

        '==タイトル
        With pdL1
            .NoFrame = True
            .FontColor = grayColor
            .Text1 = "■"
        End With
        pdL1 = pdL1.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdL1
            .width = 150
            .FontColor = System.Drawing.Color.Black
            .Text1 = "活動記録"
        End With
        ' The band's width leaves its right edge at i印刷_Width - 20. Its top is title top +
        ' height/2 - 4 with a height of 8, which centres it on the title's midline: with height 50
        ' it runs from top+21 to top+29.
        With pdL1.Create帯Cell(pdList, _
                                pdL1.left + pdL1.width, _
                                i印刷_Top + CInt(pdL1.height / 2 - 4), _
                                i印刷_Width - pdL1.left - pdL1.width - 20, _
                                8, _
                                grayColor)
        End With

        Dim pdLtitle As c印刷_Cell = pdL1

        pdL1 = pdL1.CellCopy(pdList, en.印刷セル_コピー方向.下)

        '-----------
        '入浴記録
        '-----------
        With pdL1
            .FontSet(9, "ＭＳ ゴシック", False)
            .height = 60
            .Text1 = "入浴："
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
        End With
        ' The bath title cell is kept as the anchor that the meal row is copied from, instead of
        ' the bath value cell.
        Dim pd_koumoku_title_入浴記録 As c印刷_Cell = pdL1

        ' When bathing is hidden, the title is blanked and moved up by its own height (60), so a
        ' row copied below it lands where the bath row would have been.
        If m初期値情報.通所日付別設定_表示有無_入浴記録 = False Then
            '-----------
            '入浴記録
            '-----------

            With pdL1
                .Text1 = ""
                .top -= pdL1.height
            End With
        End If

        pdL1 = pdL1.CellCopy(pdList, en.印刷セル_コピー方向.右)

        With pdL1
            .width = 0 'auto
            If m初期値情報.通所日付別設定_表示有無_入浴記録 Then
                Dim list As List(Of cデータ_入浴記録) = c通所系日付別設定DataSet.f_Find入浴記録リスト(i利用者データ.利用者キャッシュ.PK_Key)
                If 0 < list.Count Then
                    ' ReDim Preserve forces exactly three elements, so indexes 1 and 2 are safe
                    ' when fewer lines come back, and any lines beyond three are dropped. For
                    ' example, a result of "A" gives {"A","",""} and prints "（ A）".
                    Dim 配列 As String() = VB.Split(i利用者データ.f_Get入浴記録_印刷用_入浴方法(50, True), vbCr)

                    ReDim Preserve 配列(2)

                    .Text1 = 配列(1)

                    If 配列(2) <> "" _
                    OrElse 配列(0) <> "" _
                    Then
                        .Text1 &= "（" _
                                & 配列(2) & " " _
                                & 配列(0) & "）"
                    End If
                Else
                    .Text1 = "(記録なし)"
                End If
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        '-----------
        '食事記録
        '-----------

        Dim list_データ入浴記録 As New List(Of cデータ_食事摂取)
        ' The meal shown is the first enabled type that has records, searched in the order dinner,
        ' lunch, breakfast. Snack flags take no part in this search.
        If m初期値情報.通所日付別設定_表示有無_食事摂取記録_夕食 Then
            list_データ入浴記録 = c通所系日付別設定DataSet.f_Find食事摂取記録リスト(i利用者データ.利用者キャッシュ.PK_Key, "夕食")
        End If
        If list_データ入浴記録.Count = 0 Then
            If m初期値情報.通所日付別設定_表示有無_食事摂取記録_昼食 Then
                list_データ入浴記録 = c通所系日付別設定DataSet.f_Find食事摂取記録リスト(i利用者データ.利用者キャッシュ.PK_Key, "昼食")
            End If
        End If
        If list_データ入浴記録.Count = 0 Then
            If m初期値情報.通所日付別設定_表示有無_食事摂取記録_朝食 Then
                list_データ入浴記録 = c通所系日付別設定DataSet.f_Find食事摂取記録リスト(i利用者データ.利用者キャッシュ.PK_Key, "朝食")
            End If
        End If

        Dim pd_koumoku_title_食事摂取記録 As c印刷_Cell = pd_koumoku_title_入浴記録

        ' The meal row is drawn if any of the five meal flags is on, snack flags included.
        ' Otherwise control jumps to 次の項目へ, and pd_koumoku_title_食事摂取記録 stays equal to the bath
        ' title.
        If m初期値情報.通所日付別設定_表示有無_食事摂取記録_朝食 Then
        ElseIf m初期値情報.通所日付別設定_表示有無_食事摂取記録_昼食 Then
        ElseIf m初期値情報.通所日付別設定_表示有無_食事摂取記録_amおやつ Then
        ElseIf m初期値情報.通所日付別設定_表示有無_食事摂取記録_pmおやつ Then
        ElseIf m初期値情報.通所日付別設定_表示有無_食事摂取記録_夕食 Then
        Else
            GoTo 次の項目へ
        End If
        pdL1 = pd_koumoku_title_入浴記録.CellCopy(pdList, en.印刷セル_コピー方向.下)

        With pdL1
            .Text1 = "食事："
        End With

        pd_koumoku_title_食事摂取記録 = pdL1
        pdL1 = pdL1.CellCopy(pdList, en.印刷セル_コピー方向.右)

        ' Only the last record in the list is printed. Mid(…,1,2) keeps the first two characters
        ' of the category, so "夕食" prints as "(夕食)".
        If 0 < list_データ入浴記録.Count Then
            '食事摂取
            Dim o_cデータ_食事摂取 As cデータ_食事摂取 = list_データ入浴記録(list_データ入浴記録.Count - 1)
            With pdL1
                .Text1 &= "(" & VB.Mid(list_データ入浴記録(list_データ入浴記録.Count - 1).食事摂取_区分, 1, 2) & ")"
                .Text1 &= "   主食：" & o_cデータ_食事摂取.食事_主食 & "%"
                .Text1 &= " 副食：" & o_cデータ_食事摂取.食事_副食 & "%"
                .Text1 &= " 汁物：" & o_cデータ_食事摂取.食事_汁物 & "ml"
                .Text1 &= " お茶類：" & o_cデータ_食事摂取.食事_お茶類 & "ml"
            End With
        Else
            pdL1.Text1 = "(記録なし)"
        End If

次の項目へ:
        ' pd_分かれ1 tracks the title cell of the lowest row so far, and the training row is copied
        ' below it.
        Dim pd_分かれ1 As c印刷_Cell = pd_koumoku_title_食事摂取記録

        Dim pd_分かれ2 As c印刷_Cell = Nothing
        Dim pd_おやつ_タイトル As c印刷_Cell = Nothing

        ' A snack row appears if either the am or pm flag is set. Its text has CRs replaced by
        ' full-width spaces and is converted to narrow characters, and "(記録なし)" is shown when it
        ' is empty.
        If m初期値情報.通所日付別設定_表示有無_食事摂取記録_amおやつ OrElse m初期値情報.通所日付別設定_表示有無_食事摂取記録_pmおやつ Then

            pd_おやつ_タイトル = pd_koumoku_title_食事摂取記録.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd_おやつ_タイトル
                .Text1 = "おやつ："
            End With

            pd_分かれ2 = pd_おやつ_タイトル.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With pd_分かれ2
                pd_分かれ2.Text1 = VB.StrConv(Microsoft.VisualBasic.Replace(i利用者データ.f_食事摂取記録_おやつ_Forお便りノート(), vbCr, "　"), vbNarrow)

                If pd_分かれ2.Text1 = "" Then
                    pd_分かれ2.Text1 = "(記録なし)"
                End If
            End With

            pdL1 = pd_分かれ2
            pd_分かれ1 = pd_おやつ_タイトル
        End If
        ' When a snack row exists, the fluid entry shares its line, copied from the snack title
        ' and shifted right: by 200 if the snack text contains "記録" (as the placeholder does),
        ' otherwise by 630. It is then relabelled "その他水分：" and widened by 50. Without a snack row,
        ' it gets its own row below the meal title.
        If m初期値情報.通所日付別設定_表示有無_食事摂取記録_水分 Then
            If Not pd_分かれ2 Is Nothing Then
                pdL1 = pd_おやつ_タイトル.CellCopy(pdList, en.印刷セル_コピー方向.右)
                If 0 < InStr(pd_分かれ2.Text1, "記録") Then
                    pdL1.left += 200
                Else
                    pdL1.left += 630
                End If
            Else
                pdL1 = pd_koumoku_title_食事摂取記録.CellCopy(pdList, en.印刷セル_コピー方向.下)
            End If
            With pdL1
                .Text1 = "水分："
                If Not pd_分かれ2 Is Nothing Then
                    .Text1 = "その他水分："
                    .width += 50
                End If
            End With

            pd_koumoku_title_食事摂取記録 = pdL1
            pdL1 = pdL1.CellCopy(pdList, en.印刷セル_コピー方向.右)

            With pdL1
                .Text1 = VB.StrConv(Microsoft.VisualBasic.Replace(i利用者データ.食事摂取記録_水分, vbCr, "　"), vbNarrow)
                If .Text1 = "" Then .Text1 = "(記録なし)"
            End With

            ' When fluid shares the snack line, the snack title remains the anchor for the next
            ' row; otherwise the new fluid title does.
            If Not pd_分かれ2 Is Nothing Then
                pd_分かれ1 = pd_おやつ_タイトル
            Else
                pd_分かれ1 = pd_koumoku_title_食事摂取記録
            End If
        End If
        ' pd機能訓練記録 is seeded with the current cell so the return value is defined even when the
        ' training section is skipped.
        Dim pd機能訓練記録 As c印刷_Cell = pdL1
        '-----------
        '機能訓練記録
        '-----------
        If m初期値情報.通所日付別設定_表示有無_機能訓練記録 Then

            ' The training title is 160 wide and 60 high with bottom-aligned text, matching the
            ' bath title's height.
            pdL1 = pd_分かれ1.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pdL1
                .FontSet(9, "ＭＳ ゴシック", False)
                .height = 60
                .width = 160
                .Text1 = "機能訓練："
                .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            End With
            Dim pd_koumoku_title_機能訓練 As c印刷_Cell = pdL1

            pdL1 = pdL1.CellCopy(pdList, en.印刷セル_コピー方向.右)
            Dim 全行データ As New List(Of String)

            With pdL1
                .width = 0

                Dim list As List(Of cデータ_機能訓練記録01_基本) = c通所系日付別設定DataSet.f_Find機能訓練記録リスト(i利用者データ.利用者キャッシュ.PK_Key)

                ' Only list(0) is used, and only when its key is positive; anything else falls to
                ' "(記録なし)".
                If 0 < list.Count AndAlso 0 < list(0).PK_機能訓練記録_基本 Then

                    Dim i対象半角文字数 As Integer
                    Dim i結果量_半角文字数 As Integer
                    Dim i結果_単位 As Integer
                    Dim iセット_半角文字数 As Integer

                    ' Column widths are in half-width characters: training name 30,
                    ' strength/amount/set values 4, strength/amount units 4 and set unit 6.
                    i対象半角文字数 = 30
                    i結果量_半角文字数 = 4
                    i結果_単位 = 4
                    iセット_半角文字数 = 6

                    Dim list_実施 As New List(Of cデータ_機能訓練記録02_詳細)
                    Dim list_未実施 As New List(Of cデータ_機能訓練記録02_詳細)

                    For Each o詳細データ As cデータ_機能訓練記録02_詳細 In list(0)._p詳細02データ_リスト.ToArray
                        list_実施.Add(o詳細データ)
                    Next

                    For Each o02_詳細 In list_実施
                        Dim o機能訓練_マスタ As cデータ_登録情報_機能訓練_訓練内容 = o02_詳細._p機能訓練マスター
                        Dim str全行 As String = ""
                        ' Each line starts with the display sequence number right-aligned in two
                        ' columns, for example " 3 " for 3.
                        str全行 &= String.Format("{0,2} ", o02_詳細.表示SEQ番号)

                        ' 実施状況 2 builds a performed line and 3 builds an aborted line; any other
                        ' value adds no line.
                        If 2 = fc.ToInt(o02_詳細.実施状況, False) Then

                            If m初期値情報.通所日付別設定_表示有無_機能訓練記録 AndAlso PropIni.Is印刷_通所日付別_機能訓練記録の達成度を印刷 Then

                                ' Achievement is padded to a three-character look: empty becomes "
                                ' -- ", a single character "A" becomes " A ", and longer text is
                                ' kept as is.
                                Dim str達成度 As String = o02_詳細.達成度
                                If str達成度 = "" Then
                                    str達成度 = " " & "--" & " "
                                ElseIf VB.Len(str達成度) = 1 Then
                                    str達成度 = " " & str達成度 & " "
                                End If
                                str全行 &= "【" & str達成度 & "】 "
                            End If
                            '実施
                            str全行 &= fc.s文字関係.Mid_半角文字数指定(o機能訓練_マスタ.訓練内容名, i対象半角文字数, True)

                            If o02_詳細.結果_強度 <> "" Then
                                str全行 &= " " _
                                        & fc.s文字関係.Mid_半角文字数指定(o02_詳細.結果_強度, i結果量_半角文字数, True) _
                                        & fc.s文字関係.Mid_半角文字数指定(o機能訓練_マスタ.単位_強度, i結果_単位, True)
                            End If

                            If o02_詳細.結果_量 <> "" Then
                                str全行 &= " " _
                                        & fc.s文字関係.Mid_半角文字数指定(o02_詳細.結果_量, i結果量_半角文字数, True) _
                                        & fc.s文字関係.Mid_半角文字数指定(o機能訓練_マスタ.単位_量, i結果_単位, True)
                            End If

                            If o02_詳細.結果_セット <> "" Then
                                str全行 &= " " _
                                        & fc.s文字関係.Mid_半角文字数指定(o02_詳細.結果_セット, i結果量_半角文字数, True) _
                                        & fc.s文字関係.Mid_半角文字数指定(o機能訓練_マスタ.単位_セット, iセット_半角文字数, True)
                            End If

                            全行データ.Add(str全行)
                        ElseIf 3 = fc.ToInt(o02_詳細.実施状況, False) Then
                            '中止
                            str全行 &= "《中止》 "
                            str全行 &= fc.s文字関係.Mid_半角文字数指定(o機能訓練_マスタ.訓練内容名, i対象半角文字数, True)
                            全行データ.Add(str全行)
                        End If
                    Next

                    Dim str機能訓練記録備考 As String = ""
                    ' When no detail produced a line, "(実施なし)" is added so at least one line
                    ' prints.
                    If 0 = 全行データ.Count Then
                        '未実施
                        str機能訓練記録備考 = "(実施なし)"
                        全行データ.Add("(実施なし)")
                    Else
                        '実施
                        str機能訓練記録備考 = 全行データ(0)
                        If 1 < 全行データ.Count Then str機能訓練記録備考 &= " (他 " & (全行データ.Count - 1) & " 件)"
                    End If

                    .Text1 = ""

                    ' At most nine lines are printed, with the loop bound at min(8, count-1). The
                    ' first line is copied below the value cell and moved 130 left, and the second
                    ' is made 45 high and raised 4.
                    Dim i内容行数 As Integer = 9
                    Dim o詳細内容 As c印刷_Cell = Nothing
                    For iX As Integer = 0 To Math.Min(i内容行数 - 1, 全行データ.Count - 1)
                        If 0 = iX Then
                            o詳細内容 = pdL1.CellCopy(pdList, en.印刷セル_コピー方向.下)
                            '位置調整
                            o詳細内容.left -= 130
                        Else
                            o詳細内容 = o詳細内容.CellCopy(pdList, en.印刷セル_コピー方向.下)
                            If 1 = iX Then
                                '２行目を低めに
                                o詳細内容.height = 45
                                o詳細内容.top -= 4
                            End If
                        End If

                        ' Each line is truncated to 66 half-width characters. A grey zero-height
                        ' rule cell is then copied below it, raised 2 and stretched to i印刷_Width -
                        ' 20. The next line is copied from the text cell, not the rule.
                        o詳細内容.Text1 = fc.s文字関係.Mid_半角文字数指定(全行データ(iX), 66, True)
                        pd機能訓練記録 = o詳細内容

                        With o詳細内容.CellCopy(pdList, en.印刷セル_コピー方向.下)

                            .AttrLine = True

                            .height = 0
                            .FrameBold = 2

                            .top -= 2
                            .width = i印刷_Width - .left - 20
                            .FontColor = System.Drawing.Color.FromArgb(128, 128, 128)
                        End With

                    Next

                    '残りはその他行
                    If i内容行数 < 全行データ.Count Then
                        ' With 12 lines, nine are printed and this adds "(他 3 件)" below the ninth.
                        o詳細内容 = o詳細内容.CellCopy(pdList, en.印刷セル_コピー方向.下)
                        o詳細内容.Text1 = "　　(他 " & (全行データ.Count - i内容行数) & " 件)"
                        pd機能訓練記録 = o詳細内容
                    End If

                Else
                    .Text1 = "(記録なし)"
                    ' With no record, the block's return value is measured from this value cell.
                    pd機能訓練記録 = pdL1
                End If

                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With
        End If

        f_printブロック_活動記録 = pd機能訓練記録.top + pd機能訓練記録.height

    End Function


    ''' <summary>
    ''' Uses the same title-and-band header as the activity block, then prints two notice groups.
    ''' The first is the entry looked up by the user's key; the second is the entry looked up with
    ''' an empty-string key. A missing entry is replaced by a new empty object, so a group still
    ''' prints blank lines.
    ''' </summary>
    Private Function f_printブロック_お知らせ(ByVal pdList As List(Of c印刷_Cell), _
                                              ByVal i利用者データ As c通所系日付別設定DataSet, _
                                              ByVal i印刷_Left As Integer, _
                                              ByVal i印刷_Top As Integer, _
                                              ByVal i印刷_Width As Integer, _
                                              ByVal grayColor As System.Drawing.Color _
                                              ) As Integer

        Dim iTop1 As Integer = i印刷_Top
        Dim i文字列早見FontSize As Integer = 10

        Dim i1頁の行数 As Integer = 50
        Dim pdL1 As New c印刷_Cell(pdList, False, i印刷_Left, i印刷_Top, 40, 50, System.Drawing.Color.White)

        '==タイトル
        With pdL1
            .NoFrame = True
            .FontColor = grayColor
            .Text1 = "■"
        End With
        pdL1 = pdL1.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With pdL1
            .width = 150
            .FontColor = System.Drawing.Color.Black
            .Text1 = "お知らせ"
        End With

        '==帯
        With pdL1.Create帯Cell(pdList, _
                                pdL1.left + pdL1.width, _
                                i印刷_Top + CInt(pdL1.height / 2 - 4), _
                                i印刷_Width - pdL1.left - pdL1.width - 20, _
                                8, _
                                grayColor)
        End With

        '----------
        '施設からのお知らせ
        '----------
        Dim iお知らせ行数 As Integer = 8
        Dim o_cデータ_おたより帳 As cデータ_おたより帳
        Dim myArr() As String

        o_cデータ_おたより帳 = c通所系日付別設定DataSet.f_Findおたより帳データ(i利用者データ.利用者キャッシュ.PK_Key)
        If o_cデータ_おたより帳 Is Nothing Then
            o_cデータ_おたより帳 = New cデータ_おたより帳
        End If
        ' The decoded text is passed to MakeSentence with 30 and vbCrLf. The array is then forced
        ' to five elements and the loop starts at 1, so element 0 is never printed and each group
        ' always adds four cells 50 high. A 7-element result prints elements 1–4; a 2-element
        ' result prints element 1 and three blanks.
        myArr = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(o_cデータ_おたより帳.内容, True), 30, vbCrLf, False, False)
        ReDim Preserve myArr(5 - 1)

        For iX As Integer = 1 To myArr.Length - 1
            pdL1 = pdL1.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pdL1
                .FontSet(10, "ＭＳ ゴシック", False)
                .height = i1頁の行数
                .Text1 = myArr(iX)
            End With
        Next

        o_cデータ_おたより帳 = c通所系日付別設定DataSet.f_Findおたより帳データ("")
        If o_cデータ_おたより帳 Is Nothing Then
            o_cデータ_おたより帳 = New cデータ_おたより帳
        End If
        myArr = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(o_cデータ_おたより帳.内容, True), 30, vbCrLf, False, False)
        ReDim Preserve myArr(5 - 1)

        For iX As Integer = 1 To myArr.Length - 1
            pdL1 = pdL1.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pdL1
                .FontSet(10, "ＭＳ ゴシック", False)
                .height = i1頁の行数
                .Text1 = myArr(iX)
            End With
        Next

        ' The return value is the bottom of the last cell of the second group.
        f_printブロック_お知らせ = pdL1.top + pdL1.height

    End Function

    '=======================================================================
    Private Sub s_print次回の予定_Part(ByVal pdList As List(Of c印刷_Cell), _
                                       ByVal i印刷開始_Left As Integer, _
                                       ByVal i印刷_Width As Integer, _
                                       ByVal i利用者データ As c通所系日付別設定DataSet, _
                                       ByVal iヘッダTop As Integer, _
                                       ByVal iヘッダHeight As Integer, _
                                       ByVal iヘッダ帯Top As Integer, _
                                       ByVal iヘッダ帯Height As Integer)

        Dim i開始文字列FontSize As Integer = 13
        Dim i概況告知事項内容FontSize As Integer = 12

        Dim i備考FontSize As Integer = 9

        Dim i総合所見FontSize As Integer = 7
        Dim 帯色 As Color = Color.FromArgb(215, 215, 215) '帯のグレー

        Dim i行間 As Integer = 30

        Dim cell総合所見_タイトル As c印刷_Cell = Nothing

        ' Only the cell's properties carry forward: the copy below it is repositioned absolutely
        ' to the header top and height.
        Dim pd帯文字 As New c印刷_Cell( _
                    pdList, False, i印刷開始_Left, i行間 _
                   , i印刷_Width, 40, System.Drawing.Color.White)
        pd帯文字.NoFrame = True

        pd帯文字 = pd帯文字.CellCopy(pdList, en.印刷セル_コピー方向.下)

        '-----------------------------------------------------
        '次回の予定　経過記録右端に収まれない場合除く
        '-----------------------------------------------------
        With pd帯文字
            .left = i印刷開始_Left
            .top = iヘッダTop
            .height = iヘッダHeight
            .width = 0
            .NoFrame = True
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .FontSet(7, "ＭＳ ゴシック", False)
            .Text1 = "(お客様→事業所) "
        End With

        ' The "(お客様→事業所)" cell is remembered because the closing prompt is copied from it, keeping
        ' its left offset (+50).
        cell総合所見_タイトル = pd帯文字

        Dim i利用者_次回の予定_開始日時 As Date = i利用者データ.次回の予定_開始日時
        Dim i利用者_次回の予定_終了日時 As Date = i利用者データ.次回の予定_終了日時

        ' The appointment text is built only when the start date is not null. It is placed 200
        ' right of the start, in bold 9-point type.
        If isNullDate(i利用者_次回の予定_開始日時) = False Then
            pd帯文字 = pd帯文字.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With pd帯文字
                .left = i印刷開始_Left + 200
                .FontSet(9, "ＭＳ Ｐゴシック", True)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "　【次回の予定：" _
                        & fc.d日付関係.__和暦YMD_MyDate内部用(i利用者_次回の予定_開始日時, "") _
                        & fc.d日付関係.曜日_カッコつき1文字(i利用者_次回の予定_開始日時) _
                        & " " _
                        & fc.d日付関係.時間HM(i利用者_次回の予定_開始日時, False) _
                        & "～" _
                        & fc.d日付関係.時間HM(i利用者_次回の予定_終了日時, False) _
                        & "】"
                ' "年0" and "月0" are replaced with a space after the unit, so a month 04 prints as
                ' " 4". The whole string is then widened to full-width characters.
                .Text1 = VB.StrConv(Microsoft.VisualBasic.Replace(Microsoft.VisualBasic.Replace(.Text1, "年0", "年 "), "月0", "月 "), VbStrConv.Wide)
            End With

        End If

        '------------

        Dim pd帯 As c印刷_Cell = pd帯文字.Create帯Cell(pdList _
                      , i印刷開始_Left _
                      , iヘッダ帯Top _
                      , i印刷_Width - i印刷開始_Left - 20 _
                      , iヘッダ帯Height, 帯色)

        Dim iLeft As Integer = i印刷開始_Left
        ' Body content starts below the band top by the header height, not by the band height.
        Dim iTop As Integer = iヘッダ帯Top + iヘッダHeight

        ' The notices block is printed only when the functional-training flag is on. It starts 40
        ' higher than iTop, is followed by a 10-high separator band 10 below it, and iTop then
        ' moves past the band plus 10.
        If m初期値情報.通所日付別設定_表示有無_機能訓練記録 Then
            iTop -= 40
            iTop = f_printブロック_お知らせ(pdList, i利用者データ, iLeft, iTop, i印刷_Width, 帯色)
            iTop += 10

            pd帯 = pd帯文字.Create帯Cell(pdList _
                          , i印刷開始_Left _
                          , iTop _
                          , i印刷_Width - i印刷開始_Left - 20 _
                          , 10, 帯色)
            iTop += pd帯.height + 10

        End If

        ' The closing prompt sits at the final iTop, 50 right of the remembered title cell, with
        ' vertically centred text.
        pd帯文字 = cell総合所見_タイトル.CellCopy(pdList, en.印刷セル_コピー方向.下)

        With pd帯文字
            .left += 50
            .top = iTop
            .FontSet(9, "ＭＳ ゴシック", False)
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "次回ご利用までの様子をお知らせください。"
        End With

    End Sub

    Public Shared Function デイ日別設定_画面設定ID() As String
        Return "7"
    End Function

    Private Property _p対象年月日() As Date
        Get
            ' Returns Date.MinValue when no client form is attached; the setter requires
            ' クライアントForm to be non-null.
            If クライアントForm Is Nothing Then
                Return Date.MinValue
            Else
                Return クライアントForm.date対象年月日._My日付
            End If
        End Get
        Set(ByVal value As Date)
            クライアントForm.date対象年月日._My日付 = value
        End Set
    End Property

    ''' <summary>
    ''' Steps the form date back one day through 翌日または前日 with -1. The 翌日 handler uses +1 and the 今日
    ''' handler sets 当日().
    ''' </summary>
    Private Sub evBtn前日へClick(ByVal sender As Object, ByVal e As System.EventArgs)
        クライアントForm.date対象年月日._My日付 = fc.d日付関係.翌日または前日(クライアントForm.date対象年月日._My日付, -1)
    End Sub

    Private Sub evBtn今日へClick(ByVal sender As Object, ByVal e As System.EventArgs)
        クライアントForm.date対象年月日._My日付 = fc.d日付関係.当日()
    End Sub

    Private Sub evBtn翌日へClick(ByVal sender As Object, ByVal e As System.EventArgs)
        クライアントForm.date対象年月日._My日付 = fc.d日付関係.翌日または前日(クライアントForm.date対象年月日._My日付, 1)
    End Sub

    ''' <summary>
    ''' Rebuilds the target-date data before storing the sender's date in the shared info. The
    ''' sender must be a MyDate or the CType throws.
    ''' </summary>
    Private Sub クライアントForm_cmb対象年月日Click(ByVal sender As Object, ByVal e As System.EventArgs)
        s_create対象年月日_データ()
        mFirstCare_共通情報.Selected付帯サービス_基準年月日 = CType(sender, MyDate)._My日付
    End Sub

End Class
