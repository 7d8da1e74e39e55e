' Checks a user's automatic bank-debit details, appends entries to a length-capped processing log,
' and builds the print pages for the receivables-and-payments list. Printing starts at
' PrintMain売掛入金管理一覧_印刷処理. It walks each month in the requested range, filters that month's
' records, pads them, groups them by payment method in a fixed order, and passes the groups to one
' of two layout routines. Both layout routines turn records into c印刷_Cell lists through
' print一覧印刷_Header, _Detail and _Footer, and append finished pages to the shared
' m印刷処理.PrintDataListOfList, which the entry routine resets first. Within one month, the
' grand-total array and the page counter are shared with the layout routine, so totals and page
' numbers carry across payment-method groups.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class cV4_データ_売掛入金
    Inherits cデータ_基本

    '請求金額
    'ログ

    Function Check利用者_自動引落し情報(ByVal jj As cデータ_登録_自社情報) As Boolean
        エラー詳細_利用者_自動引落し情報 = ""

        ' The error detail was cleared just above, so any pass (skip flag, non-debit payment, or
        ' all checks met) returns True with an empty message.
        If _p引落し必須項目チェックなし Then Return True

        ' Only records paid by automatic bank debit need account details; every other payment
        ' method passes without checks.
        If Me._p支払い方法 <> en支払い方法.口座自動引落 Then Return True


        ' The account fields come from the cached user found by FK_利用者, not from this record.
        Dim o As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)

        ' An empty key means no cached user was found; this returns False while the error detail
        ' is still empty.
        If "" = o.PK_Key Then Return False


        '利用者_基本
        If o.支払方法 <> cデータ_利用者_基本.支払い方法_自動引落し Then
            エラー詳細_利用者_自動引落し情報 = "支払い方法が「自動引落」ではありません"
            Return False
        End If

        '金融機関コード
        If "" = o.引落とし銀行番号 Then
            エラー詳細_利用者_自動引落し情報 = "金融機関コードが未設定です"
            Return False
        Else
            ' The bank code must be exactly four digits, e.g. "0123" passes but "123" or "01A3"
            ' fails.
            If Not (fc.s文字関係.Is全部数字(o.引落とし銀行番号) AndAlso 4 = Len(o.引落とし銀行番号)) Then
                エラー詳細_利用者_自動引落し情報 = "金融機関コードが不正です<4桁の数字でない>"
                Return False
            End If
        End If
        ' The company's collection agent is compared by its enum name; when it is the Japan Post
        ' bank, only bank code 9900 is accepted.
        If jj.集金代行会社 = c集金代行業者_0基本.en集金代行業者.ゆうちょ銀行.ToString Then
            '会社マスタ.集金代行会社=[ゆうちょ銀行] の時||利用者_自動引落し.引落とし銀行番号="9900"  一致しない時、
            If "9900" <> o.引落とし銀行番号 Then
                エラー詳細_利用者_自動引落し情報 = "金融機関コードが 9900(ゆうちょ銀行)ではありません。"
                Return False
            End If
        End If
        '支店コード
        If "" = o.引落とし銀行支店番号 Then
            エラー詳細_利用者_自動引落し情報 = "引落し支店コードが未設定です"
            Return False
        Else
            ' The branch code must be exactly three digits.
            If Not (fc.s文字関係.Is全部数字(o.引落とし銀行支店番号) AndAlso 3 = Len(o.引落とし銀行支店番号)) Then
                エラー詳細_利用者_自動引落し情報 = "引落し支店コードが不正です<3桁の数字でない>"
                Return False
            End If
        End If

        '預金種目
        If "" = o.預金科目 Then
            エラー詳細_利用者_自動引落し情報 = "預金種目が未設定です"
            Return False
        Else
            ' Account type is converted with fc.ToInt and must be 1 or 2. Any other value,
            ' including one that does not convert to 1 or 2, is rejected.
            If Not (1 = fc.ToInt(o.預金科目) OrElse 2 = fc.ToInt(o.預金科目)) Then
                エラー詳細_利用者_自動引落し情報 = "預金種目が不正です<1.普通預金、2.当座預金でない>"
                Return False
            End If
        End If

        '口座番号
        If "" = o.口座番号 Then
            エラー詳細_利用者_自動引落し情報 = "口座番号が未設定です"
            Return False
        Else
            ' Up to seven digits is accepted, so "1234567" passes and "12345678" fails; there is
            ' no minimum length beyond being non-empty.
            If Not (fc.s文字関係.Is全部数字(o.口座番号) AndAlso Len(o.口座番号) <= 7) Then
                エラー詳細_利用者_自動引落し情報 = "口座番号が不正です<7桁までの数字でない>"
                Return False
            End If
        End If

        '預金者名(フリガナ)
        If "" = o.預金者名_カナ Then
            エラー詳細_利用者_自動引落し情報 = "口座名義カナが未設定です"
            Return False
        Else
            ' The holder name passes only when fc.s文字関係.LenB equals the character count and the
            ' name is at most 30 characters. The error text reads this as half-width only.
            If Not (fc.s文字関係.LenB(o.預金者名_カナ) = Len(o.預金者名_カナ) AndAlso Len(o.預金者名_カナ) <= 30) Then
                エラー詳細_利用者_自動引落し情報 = "口座名義カナが不正です<半角30文字以内でない>"
                Return False
            End If
        End If
        ' Reached only after every field check above has passed.
        Return True
    End Function

    Public Sub ログ設定(ByVal iログデータ As String)

        ' Builds a date and time stamp for the entry from fc.d日付関係.
        Dim nowT As String = fc.d日付関係.西暦YMD(fc.d日付関係.当日()) & " " & fc.d日付関係.時間HMS(fc.d日付関係.当日)
        ' Each entry looks like "<date> <time>.<login user>.<computer name>>" followed by the
        ' supplied text.
        Dim nowDateLine As String = nowT & "." & PropRes.LoginUser & "." & fc.nネットワーク関係.コンピュータ名 & ">"
        nowDateLine = nowDateLine & (iログデータ)
        ' Entries are joined with ChrW(27) and only the rightmost 200 characters are kept. For
        ' example, a 190-character log plus a separator and a 40-character entry gives 231
        ' characters, so the oldest 31 are dropped, possibly cutting an entry in the middle.
        Me.処理ログ = VB.Right(Me.処理ログ & ChrW(27) & nowDateLine, 200)

    End Sub

#Region "印刷"
    ''' <summary>
    ''' Fills m印刷処理.PrintDataListOfList with pages for every month from start to end (YYYYMM
    ''' integers). Results can be narrowed to one user (iFK_利用者) and one payment method (i支払い方法,
    ''' compared with the enum name); an empty string means no filter.
    ''' </summary>
    Public Shared Sub PrintMain売掛入金管理一覧_印刷処理(ByVal iリスト As List(Of cV4_データ_売掛入金), _
                                                          ByVal i全利用者_一覧リスト As List(Of c一覧表示_データクラス), _
                                                          ByVal iFK_利用者 As String, ByVal i対象年月_開始YYYYMM_Int As Integer, ByVal i対象年月_終了YYYYMM_Int As Integer, _
                                                          ByVal i支払い方法 As String, _
                                                          ByVal is連続印刷指定 As Boolean, ByVal is合計0円は印刷しない As Boolean)

        '月ごとの印刷ページリストを作る
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))()


        '-----------------------------------'
        Dim i対象年月_処理中_Int As Int32
        ' Works on a copy of the caller's list, so placeholder records inserted later go into this
        ' copy, not into iリスト.
        Dim iList_時点 As New List(Of cV4_データ_売掛入金)(iリスト)

        ' Swaps a reversed range, e.g. 202405 to 202402 becomes 202402 to 202405, so the month
        ' loop always runs forward.
        If i対象年月_開始YYYYMM_Int > i対象年月_終了YYYYMM_Int Then
            Dim w As Integer = i対象年月_開始YYYYMM_Int
            i対象年月_開始YYYYMM_Int = i対象年月_終了YYYYMM_Int
            i対象年月_終了YYYYMM_Int = w
        End If

        i対象年月_処理中_Int = i対象年月_開始YYYYMM_Int
        ' The month advances at the bottom of the loop through the date helpers (YYYYMM to first
        ' day, plus one month, back to YYYYMM). This lets 202412 step to 202501 rather than
        ' 202413.
        Do While i対象年月_処理中_Int <= i対象年月_終了YYYYMM_Int
            '処理中の「年月」のListを作る
            Dim i処理中_対象年月_Listデータ_売掛入金 As New List(Of cV4_データ_売掛入金)

            '該当年月、該当支払い方法のデータを選択する
            For Each w As cV4_データ_売掛入金 In iList_時点
                ' Only records for the month being processed are considered.
                If w.対象年月 <> i対象年月_処理中_Int Then Continue For

                If "" <> iFK_利用者 Then
                    If w.FK_利用者 <> iFK_利用者 Then
                        '利用者が指定されていて該当しないものを飛ばす
                        Continue For
                    End If
                End If



                ' Payment-method filtering uses the record's own _p支払い方法.
                Dim w支払い方法 As cV4_データ_売掛入金.en支払い方法 = w._p支払い方法
                If w支払い方法 = cV4_データ_売掛入金.en支払い方法.無指定 Then

                End If
                If "" <> i支払い方法 Then
                    If w支払い方法.ToString <> i支払い方法 Then
                        '支払い区分指定で該当しないものを飛ばす
                        Continue For
                    End If
                End If
                '-----------------------------------
                '利用解約者の判定 ※解約者スキップ
                Dim b利用解約者では無い利用者 As Boolean = False
                ' A record is kept only if its user appears in i全利用者_一覧リスト; the search is linear
                ' by PK_Key.
                For Each la As c一覧表示_データクラス In i全利用者_一覧リスト
                    Dim l1 As cCashRiyosya = la.利用者キャッシュデータ
                    If l1.PK_Key = w.FK_利用者 Then
                        b利用解約者では無い利用者 = True
                        Exit For
                    End If
                Next

                ' When a record's user is not in the list, Exit For leaves the whole record scan
                ' for this month, not just this record. Records later in the list for the same
                ' month are then not collected.
                If b利用解約者では無い利用者 = False Then
                    '処理中の利用者が無ければ該当するデータなし
                    Exit For
                End If

                ' The record has passed the month, user, payment-method and user-list checks.
                i処理中_対象年月_Listデータ_売掛入金.Add(w)
            Next
            '-----------------------------------
            '↑ では、ない利用者リスト[][]と　一致する物で　なければ作る

            For Each la As c一覧表示_データクラス In i全利用者_一覧リスト

                ' This second pass makes sure each listed user who passes the same filters appears
                ' once for the month, even with no record.
                Dim l1 As cCashRiyosya = la.利用者キャッシュデータ
                If "" <> iFK_利用者 Then
                    If l1.PK_Key <> iFK_利用者 Then
                        '利用者が指定されていて該当しないものを飛ばす
                        Continue For
                    End If
                End If

                ' Here the payment method comes from the list entry's 売掛入金管理_データ, not from a month
                ' record.
                Dim w支払い方法 As cV4_データ_売掛入金.en支払い方法 = la.売掛入金管理_データ._p支払い方法
                If w支払い方法 = cV4_データ_売掛入金.en支払い方法.無指定 Then

                End If
                If "" <> i支払い方法 Then
                    If w支払い方法.ToString <> i支払い方法 Then
                        '支払い区分指定で該当しないものを飛ばす
                        Continue For
                    End If
                End If


                '処理中の利用者があれば該当するデータあり
                Dim b利用者_データあり As Boolean = False
                ' Linear search for any collected record belonging to this user.
                For Each w売掛入金 As cV4_データ_売掛入金 In i処理中_対象年月_Listデータ_売掛入金
                    If w売掛入金.FK_利用者 = l1.PK_Key Then
                        b利用者_データあり = True
                        Exit For
                    End If
                Next
                If b利用者_データあり = False Then
                    ' Builds a placeholder for the month with empty strings, Date.MinValue and
                    ' zero amounts, so users with no record still get a row.
                    Dim w売掛入金空 As New cV4_データ_売掛入金
                    w売掛入金空.Set初期設定(l1 _
                                       , "" _
                                       , "" _
                                       , i対象年月_処理中_Int _
                                       , Date.MinValue _
                                       , 0 _
                                       , 0 _
                                       , 0)

                    ' The placeholder is offered to the working copy through Insertデータが存在しないときだけ,
                    ' and whatever instance it returns is the one listed. This happens before the
                    ' carry-over calculation that runs on the working copy.
                    w売掛入金空 = cV4_データ_売掛入金.Insertデータが存在しないときだけ(iList_時点, w売掛入金空)
                    i処理中_対象年月_Listデータ_売掛入金.Add(w売掛入金空)
                End If
            Next

            '-----------------------------------
            '利用者別に整える
            For i処理中_利用者indexW As Integer = i処理中_対象年月_Listデータ_売掛入金.Count - 1 To 0 Step -1
                ' The index runs from the end down to 0 so that RemoveAt does not shift records
                ' not yet visited.
                Dim l000 As cV4_データ_売掛入金 = i処理中_対象年月_Listデータ_売掛入金(i処理中_利用者indexW)
                Dim l As cCashRiyosya = mCashManager.Get利用者情報(l000.FK_利用者)

                '「合計_当月請求分」が無いときは保留へ
                If is合計0円は印刷しない Then
                    ' With is合計0円は印刷しない set, every record whose month total is 0 is dropped.
                    ' Otherwise a zero total is dropped only when the user's IsYuko is False.
                    If l000.合計_当月請求金額 = 0 Then
                        i処理中_対象年月_Listデータ_売掛入金.RemoveAt(i処理中_利用者indexW)
                    End If
                Else
                    If Not l.IsYuko Then
                        If l000.合計_当月請求金額 = 0 Then
                            i処理中_対象年月_Listデータ_売掛入金.RemoveAt(i処理中_利用者indexW)
                        End If
                    End If
                End If
            Next

            ' Months with nothing left after filtering produce no pages.
            If 0 < i処理中_対象年月_Listデータ_売掛入金.Count Then
                ' Recalculates carry-over and held amounts over the whole working copy, including
                ' any inserted placeholders, before amounts are read for printing.
                Calc利用者指定_前月_次月繰越分と保留分(iList_時点, "", Nothing)

                ' Only the first caller record with Is更新あり matters; in debug builds it shows a
                ' message box, otherwise this loop has no effect.
                For Each w As cV4_データ_売掛入金 In iリスト
                    If w.Is更新あり Then
                        If fc._IsDebug Then
                            MsgBox("印刷時に、既存のデータに更新あり")
                        End If
                        Exit For
                    End If
                Next

                '-----------------------------------
                '各種合計金額計算のための項目設定
                Dim ioSerialPageNo As Integer = 0
                Dim i支払い方法別_データListOfList As New List(Of List(Of cV4_データ_売掛入金))
                ' Dim x(10) gives 11 slots, but only indices 0 to 7 are filled from the eight
                ' amount fields. This grand-total array and the page counter above start fresh for
                ' each month.
                Dim i合計金額List(10) As Integer

                ' Groups records by payment method, comparing each record with the first record of
                ' every existing group. Groups are created in order of first appearance and
                ' reordered below.
                For Each w売掛入金 As cV4_データ_売掛入金 In i処理中_対象年月_Listデータ_売掛入金
                    Dim is同じListOfListがある As Boolean = False

                    For Each w売掛入金_順Listデータ As List(Of cV4_データ_売掛入金) In i支払い方法別_データListOfList
                        '該当するIndexListを探す
                        Dim t1 As cV4_データ_売掛入金.en支払い方法 = w売掛入金._p支払い方法
                        If t1 = cV4_データ_売掛入金.en支払い方法.無指定 Then

                        End If
                        Dim t2 As cV4_データ_売掛入金.en支払い方法 = w売掛入金_順Listデータ(0)._p支払い方法
                        If t2 = cV4_データ_売掛入金.en支払い方法.無指定 Then

                        End If
                        If t2 = t1 Then
                            w売掛入金_順Listデータ.Add(w売掛入金)
                            is同じListOfListがある = True
                            Exit For
                        End If

                    Next

                    If is同じListOfListがある = False Then
                        Dim w1 As New List(Of cV4_データ_売掛入金)
                        w1.Add(w売掛入金)
                        i支払い方法別_データListOfList.Add(w1)
                    End If
                Next

                '-----------------------------------------
                '  行の並びを転換 //支払い方法別の表示順序(昇順ソート)
                Dim i支払い方法別_データListOfListArray() As List(Of cV4_データ_売掛入金) = i支払い方法別_データListOfList.ToArray
                ' One sort key per group, keyed by that group's first record.
                Dim k支払い方法Keyの配列(i支払い方法別_データListOfListArray.Length - 1) As String

                For i支払い方法別_型IntW As Integer = 0 To i支払い方法別_データListOfListArray.Length - 1
                    Dim t As cV4_データ_売掛入金.en支払い方法 = i支払い方法別_データListOfListArray(i支払い方法別_型IntW)(0)._p支払い方法
                    '順序を昇順ソート
                    Select Case t
                        Case cV4_データ_売掛入金.en支払い方法.現金集金
                            ' Two-digit string keys sort the same way as numbers: cash 10, bank
                            ' transfer 20, auto debit 30, any other value 90, unspecified 99.
                            k支払い方法Keyの配列(i支払い方法別_型IntW) = "10"
                        Case cV4_データ_売掛入金.en支払い方法.指定口座振込
                            k支払い方法Keyの配列(i支払い方法別_型IntW) = "20"
                        Case cV4_データ_売掛入金.en支払い方法.口座自動引落
                            k支払い方法Keyの配列(i支払い方法別_型IntW) = "30"
                        Case cV4_データ_売掛入金.en支払い方法.無指定
                            k支払い方法Keyの配列(i支払い方法別_型IntW) = "99"
                        Case Else
                            k支払い方法Keyの配列(i支払い方法別_型IntW) = "90"
                    End Select
                Next

                ' Array.Sort with a keys array reorders the group array alongside the keys. For
                ' example, keys ["30","10"] with groups [debit, cash] become [cash, debit].
                Array.Sort(Of String, List(Of cV4_データ_売掛入金))(k支払い方法Keyの配列, i支払い方法別_データListOfListArray)

                '転換
                i支払い方法別_データListOfList = New List(Of List(Of cV4_データ_売掛入金))(i支払い方法別_データListOfListArray)


                '-----------------------------------存在すればListを作り、あればそのListに追加

                Dim i行数 As Integer = 30
                ' Each page holds 30 detail rows of height 46.
                Dim i明細行の高さ As Integer = 46

                ' Continuous mode lets payment-method groups share pages; the other mode starts
                ' each group on a new page. The flag "" <> i支払い方法 tells the continuous layout
                ' whether a payment-method filter was given.
                If is連続印刷指定 Then
                    '連続印刷
                    print一覧印刷_連続印刷(i支払い方法別_データListOfList, i対象年月_処理中_Int, ("" <> i支払い方法), i行数, i明細行の高さ, i合計金額List, ioSerialPageNo)
                Else
                    '支払い方法ごと改ページ
                    print一覧印刷_支払い方法ごと改ページ(i支払い方法別_データListOfList, i対象年月_処理中_Int, i行数, i明細行の高さ, i合計金額List, ioSerialPageNo)
                End If
            End If

            '-----------------------------------
            i対象年月_処理中_Int = fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i対象年月_処理中_Int), 1))
        Loop

    End Sub

    ''' <summary>
    ''' Lays out all groups for one month as one continuous run of pages. The row pointer
    ''' iページMaxの行数_見込み is not reset between groups, so a new group continues on the current page.
    ''' Subtotals are summed over the whole group and printed when the group ends; the grand total
    ''' is printed with the last group.
    ''' </summary>
    Private Shared Sub print一覧印刷_連続印刷(ByVal i対象年月_支払い方法別_データListOfList As List(Of List(Of cV4_データ_売掛入金)), ByVal i処理中_対象年月 As Integer, _
                                               ByVal is支払い方法指定あり As Boolean, _
                                               ByVal i行数 As Integer, ByVal i明細行の高さ As Integer, ByVal i合計金額List() As Integer, _
                                               ByRef ioSerialPageNo As Integer)

        Dim iヘッダー行List As New List(Of c印刷_Cell)
        Dim i明細タイトル行List As New List(Of c印刷_Cell)
        Dim i明細行List As New List(Of c印刷_Cell)
        ' Line width shared by the header, detail and footer calls.
        Dim i明細行の幅 As Integer = 2690

        ' Today's date, passed to every header.
        Dim pageダミー As Date = fc.d日付関係.当日()

        '-----------------------------------
        '支払い方法別にListループ
        Dim iページMaxの行数_見込み As Integer = 0
        ' Row number printed in the detail; it keeps counting across payment-method groups.
        Dim i行数_カウント As Integer = 0

        For i支払い方法別w As Integer = 0 To i対象年月_支払い方法別_データListOfList.Count - 1
            Dim i支払い方法別_データList As List(Of cV4_データ_売掛入金) = i対象年月_支払い方法別_データListOfList(i支払い方法別w)

            ' Per-group totals (11 slots, 8 used), reset for each payment-method group.
            Dim i支払い方法別_1枚毎の合計(10) As Integer
            ' Rows print in the order returned by s_Sort売掛入金データ, not in list order.
            Dim i支払い方法別_データArray() As cV4_データ_売掛入金 = s_Sort売掛入金データ(i支払い方法別_データList).ToArray
            Dim i支払い方法別_データArrayのIndex_byX As Integer = 0

            Dim is処理終了 As Boolean = False

            Do
                ' Resumes from the current row of the page. When the loop runs to the end without
                ' leaving early, the pointer ends at i行数 (30), which triggers the page flush
                ' below.
                For iページMaxの行数_見込み = iページMaxの行数_見込み To (i行数 - 1)

                    ' Leaving early here keeps the pointer at the number of rows used, so the next
                    ' group can continue on the same page.
                    If i支払い方法別_データArrayのIndex_byX >= (i支払い方法別_データArray.Length) Then
                        is処理終了 = True
                        Exit For
                    End If


                    Dim m売掛入金 As cV4_データ_売掛入金 = i支払い方法別_データArray(i支払い方法別_データArrayのIndex_byX)


                    '初回かページの変わり目
                    Dim i金額Array As Integer() = New Integer() {m売掛入金.当月時点_未収分累計 _
                                                                , m売掛入金.合計_前月繰越し分 _
                                                                , m売掛入金.当月請求金額_保険内 _
                                                                , m売掛入金.当月請求金額_保険外 _
                                                                , m売掛入金.当月調整金額1 _
                                                                , m売掛入金.合計_当月請求金額 _
                                                                , m売掛入金.合計_回収済み金額 _
                                                                , m売掛入金.合計_次月繰越し分 _
                                                                }
                    ' Adds this row's eight amounts into the group totals in a fixed index order;
                    ' the footer receives them as an array, in this same order.
                    For i金額W As Integer = 0 To i金額Array.Length - 1
                        i支払い方法別_1枚毎の合計(i金額W) += i金額Array(i金額W)
                    Next


                    '------------------------------------------------------------------------
                    If 0 = iページMaxの行数_見込み Then
                        ' A header is built only at the top of a page. A group that starts
                        ' mid-page gets no header of its own, only its footer subtotal. The page
                        ' number passed is ioSerialPageNo + 1.
                        iヘッダー行List = New List(Of c印刷_Cell)
                        i明細タイトル行List = New List(Of c印刷_Cell)

                        '一覧 月額計画表
                        print一覧印刷_Header(i明細行List, i明細行の幅, m売掛入金, (Not is支払い方法指定あり), pageダミー, ioSerialPageNo + 1, iヘッダー行List)

                        ' The title-row cells are copied from the header cells just built, for the
                        ' detail and footer calls.
                        i明細タイトル行List = New List(Of c印刷_Cell)(iヘッダー行List)
                    End If

                    'ページ毎の1明細行
                    print一覧印刷_Detail(i明細行List, i明細行の幅, i明細行の高さ, i行数_カウント + 1, m売掛入金, i明細タイトル行List)

                    ' Advances the printed row number and the position in the sorted array.
                    i行数_カウント += 1

                    i支払い方法別_データArrayのIndex_byX += 1
                Next
                ' Also catches the case where the last record filled the final row, so the For
                ' loop ended without seeing the end of the array.
                If i支払い方法別_データArrayのIndex_byX >= (i支払い方法別_データArray.Length) Then
                    is処理終了 = True
                End If

                ' The footer is called on every pass with rows on the page. Subtotals are passed
                ' only when the group is finished, and the grand total only for the last group;
                ' otherwise Nothing is passed.
                If 0 < iページMaxの行数_見込み Then

                    Dim i支払い方法別_1枚毎の合計_Print As Integer() = Nothing
                    If is処理終了 Then
                        i支払い方法別_1枚毎の合計_Print = i支払い方法別_1枚毎の合計
                        For i総合合計List As Integer = 0 To (i合計金額List.Length - 1)
                            i合計金額List(i総合合計List) += i支払い方法別_1枚毎の合計(i総合合計List)
                        Next
                        ' Reserves one extra row for the group's subtotal. For example, a group
                        ' ending at 28 used rows leaves the pointer at 29, so the next group gets
                        ' one row on this page; ending at 29 fills the page.
                        iページMaxの行数_見込み += 1
                    End If

                    '総合計は全ての支払い区分が終わってから
                    Dim i合計_Print As Integer() = Nothing
                    ' The grand total is printed only once, after the last payment-method group's
                    ' final rows.
                    If is処理終了 AndAlso (i支払い方法別w = i対象年月_支払い方法別_データListOfList.Count - 1) Then
                        i合計_Print = i合計金額List
                    End If

                    '一覧 月額計画表
                    print一覧印刷_Footer(i明細行List, ioSerialPageNo + 1 _
                                           , i処理中_対象年月 _
                                           , i支払い方法別_データList(0)._p支払い方法.ToString _
                                           , iヘッダー行List, i明細タイトル行List, i支払い方法別_1枚毎の合計_Print, i合計_Print)

                    ' Each header cell is replaced by the CellCopy of the matching title-row cell,
                    ' made with i明細行List and the same-position direction.
                    For i印刷cellW As Integer = 0 To (iヘッダー行List.Count - 1)
                        iヘッダー行List(i印刷cellW) = i明細タイトル行List(i印刷cellW).CellCopy(i明細行List, en.印刷セル_コピー方向.同位置)
                    Next
                End If
                ' A full page is numbered and stored, then a fresh cell list and row pointer begin
                ' the next page.
                If i行数 <= iページMaxの行数_見込み Then
                    ioSerialPageNo += 1
                    m印刷処理.PrintDataListOfList.Add(i明細行List)
                    i明細行List = New List(Of c印刷_Cell)
                    iページMaxの行数_見込み = 0
                End If
            Loop Until is処理終了
        Next

        ' Stores a partly filled last page; ioSerialPageNo is not advanced for it.
        If 0 < iページMaxの行数_見込み Then
            m印刷処理.PrintDataListOfList.Add(i明細行List)
        End If
    End Sub

    ''' <summary>
    ''' Lays out each payment-method group on its own pages, so no page mixes groups. Header page
    ''' numbers restart at 1 for each group, while the footer uses the running ioSerialPageNo shared
    ''' across groups.
    ''' </summary>
    Private Shared Sub print一覧印刷_支払い方法ごと改ページ(ByVal i対象年月_支払い方法別_データListOfList As List(Of List(Of cV4_データ_売掛入金)), ByVal i処理中_対象年月 As Integer, _
        ByVal i行数 As Integer, ByVal i明細行の高さ As Integer, ByVal i合計金額List() As Integer, _
        ByRef ioSerialPageNo As Integer)
        '-----------------------------------
        '印刷処理 支払い方法ごと改ページ
        '支払い方法別にListループ
        Dim i支払い方法別_データList As List(Of cV4_データ_売掛入金)
        ' Page count for the current group, computed before its pages are built.
        Dim iPAGE_MAX As Integer

        For i支払い方法別w As Integer = 0 To i対象年月_支払い方法別_データListOfList.Count - 1
            i支払い方法別_データList = i対象年月_支払い方法別_データListOfList(i支払い方法別w)

            ' Per-group totals (11 slots, 8 used), summed across all pages of the group.
            Dim i支払い方法別_1枚毎の合計(10) As Integer

            'MAXページ数はIntegerの小数点第一位が0にならないように一つ繰り上げる
            iPAGE_MAX = Fix(((i支払い方法別_データList.Count + (i行数 - 1))) / i行数)


            ''利用者の名前の順序に変更
            Dim i支払い方法別_データArray() As cV4_データ_売掛入金 = s_Sort売掛入金データ(i支払い方法別_データList).ToArray


            '-----------------------------------
            'ページ毎にListループ、ページ毎にPrintDataListOfList追加
            For iページNo_byX As Integer = 0 To iPAGE_MAX - 1

                ' Each page gets its own cell list, header cells and title cells.
                Dim i明細行List As New List(Of c印刷_Cell)

                Dim i明細行の幅 As Integer = 2690

                '毎枚印刷すると
                Dim pageダミー As Date = fc.d日付関係.当日()

                Dim iヘッダー行List As New List(Of c印刷_Cell)
                Dim i明細タイトル行List As New List(Of c印刷_Cell)

                Dim i行Index_byY As Integer = 0

                For i行Index_byY = 0 To (i行数 - 1)
                    ' Position in the sorted array for this row. For example, page index 1, row 4
                    ' with 30 rows per page gives index 34, and the printed row number is 35.
                    Dim idXInt As Integer = i行Index_byY + iページNo_byX * i行数

                    ' Only the last page of a group can stop early.
                    If idXInt >= (i支払い方法別_データArray.Length) Then
                        Exit For
                    End If

                    Dim m売掛入金 As cV4_データ_売掛入金 = i支払い方法別_データArray(idXInt)


                    '初回かページの変わり目
                    Dim i金額Array As Integer() = New Integer() {m売掛入金.当月時点_未収分累計 _
                                                             , m売掛入金.合計_前月繰越し分 _
                                                             , m売掛入金.当月請求金額_保険内 _
                                                             , m売掛入金.当月請求金額_保険外 _
                                                             , m売掛入金.当月調整金額1 _
                                                             , m売掛入金.合計_当月請求金額 _
                                                             , m売掛入金.合計_回収済み金額 _
                                                             , m売掛入金.合計_次月繰越し分 _
                                                             }
                    ' Adds this row's amounts into the group totals; they are printed only on the
                    ' group's last page.
                    For i金額W As Integer = 0 To i金額Array.Length - 1
                        i支払い方法別_1枚毎の合計(i金額W) += i金額Array(i金額W)
                    Next


                    '------------------------------------------------------------------------
                    If 0 = i行Index_byY Then
                        ''一覧 月額計画表
                        print一覧印刷_Header(i明細行List, i明細行の幅, m売掛入金, False, pageダミー, iページNo_byX + 1, iヘッダー行List)

                        i明細タイトル行List = New List(Of c印刷_Cell)(iヘッダー行List)
                    End If

                    'ページ毎の1明細行
                    print一覧印刷_Detail(i明細行List, i明細行の幅, i明細行の高さ, idXInt + 1, m売掛入金, i明細タイトル行List)
                Next

                '-----------------------------------
                If 0 < i行Index_byY Then
                    ' After the row loop, i行Index_byY holds the number of rows placed (30 for a
                    ' full page), so a page with no rows gets no footer and is not stored. For
                    ' example, 61 records give (61 + 29) / 30 = 3 pages, the last holding one row.
                    Dim i支払い方法別_1枚毎の合計_Print As Integer() = Nothing
                    ' Subtotals print only on the group's last page, and are also added into the
                    ' month's grand-total array there.
                    If iページNo_byX = iPAGE_MAX - 1 Then
                        i支払い方法別_1枚毎の合計_Print = i支払い方法別_1枚毎の合計

                        For i総合合計List As Integer = 0 To (i合計金額List.Length - 1)
                            i合計金額List(i総合合計List) += i支払い方法別_1枚毎の合計(i総合合計List)
                        Next
                    End If

                    '総合計は全ての支払い区分が終わってから
                    Dim i合計_Print As Integer() = Nothing
                    ' The grand total prints only on the last page of the last payment-method
                    ' group.
                    If iページNo_byX = iPAGE_MAX - 1 AndAlso i支払い方法別w = i対象年月_支払い方法別_データListOfList.Count - 1 Then
                        i合計_Print = i合計金額List
                    End If

                    ''一覧 月額計画表
                    print一覧印刷_Footer(i明細行List, ioSerialPageNo + 1 _
                                           , i処理中_対象年月 _
                                           , i支払い方法別_データList(0)._p支払い方法.ToString _
                                           , iヘッダー行List, i明細タイトル行List, i支払い方法別_1枚毎の合計_Print, i合計_Print)
                    '------------------------------

                    ioSerialPageNo += 1
                    ' Each completed page is appended in order after advancing the running page
                    ' counter.
                    m印刷処理.PrintDataListOfList.Add(i明細行List)
                End If
            Next
        Next
    End Sub
#End Region

End Class
