' Builds the billing entries for one user and month. There is one entry for each medical insurance
' card returned for the month, and each one carries the first public-expense (公費) grant that
' overlaps the card. Public-expense-only entries are added for stretches of the month that no card
' covers. A deleted user, or an invalid one on the billing tab, yields a single error entry
' instead. The first pass stores the card periods in two parallel date arrays, and a second pass
' walks them backwards from month end to find the uncovered gaps.
Option Strict Off
Option Explicit On

Partial Public Class c医療_請求_利用者情報

    Public Overloads Shared Function get対象保険証(ByVal i利用者情報 As cCashRiyosya, ByVal i対象年月 As Date, ByVal i最新被保証情報 As cデータ_利用者_医療保険_被保) As List(Of cデータ_請求手順_利用者別)
        Dim a可能帳票一覧 As New List(Of cデータ_請求手順_利用者別)
        Dim a利用者別 As New cデータ_請求手順_利用者別
        ' Both arrays start with one element holding New Date, which is DateTime.MinValue, so the
        ' gap walk below runs once even when no card is found, and that placeholder end date makes
        ' the gap begin on the first of the month.
        Dim o開始日() As Date = New Date(0) {}
        Dim o終了日() As Date = New Date(0) {}
        Dim no_yokuwari As Integer = 0
        o開始日(0) = New Date
        o終了日(0) = New Date

        ' These defaults make up the entry returned on error; every card found below gets a fresh
        ' entry instead.
        a利用者別.FK_利用者 = i利用者情報.PK_Key
        a利用者別.氏名 = i利用者情報.simei
        a利用者別.氏名_フリガナ = i利用者情報.KanaSei + " " + i利用者情報.KanaMei

        a利用者別.エラー要因 = en.請求_利用者JOB_定義.エラー_なし
        a利用者別.ErrMsg = ""

        a利用者別.医療_保険種類 = ""
        a利用者別.医療_保険者番号 = ""
        a利用者別.医療_保険者名 = ""
        a利用者別.医療_記号番号 = ""
        a利用者別.医療_月内_保険開始日DD = 0
        a利用者別.医療_月内_保険終了日DD = 0


        Dim b利用者_削除 As Boolean = False

        ' An empty PK_Key marks a deleted user; the error entry built above is then returned alone
        ' and no card or grant lookup happens.
        If "" = i利用者情報.PK_Key Then
            a利用者別.エラー要因 = en.請求_利用者JOB_定義.エラー_削除された利用者
            a利用者別.ErrMsg = "削除された利用者です"
            b利用者_削除 = True

        ElseIf False = i利用者情報.IsYuko Then
            If Run.MajorNo = en.タブボタン_番号.請求 Then '請求以外では 対象利用者に無効も混じる
                a利用者別.エラー要因 = en.請求_利用者JOB_定義.エラー_無効
                a利用者別.ErrMsg = "無効な利用者です"
                b利用者_削除 = True
            End If
        End If

        If True <> b利用者_削除 Then
            Dim w被保一覧 As List(Of cデータ_利用者_医療保険_被保) = i利用者情報.GetHokensyoInf_IryoN(i対象年月)
            Dim w公費一覧 As List(Of cデータ_利用者_医療保険_公費)
            ' With no card, the entry is marked invalid or card-missing, and its message gets the
            ' latest card's period in Japanese era form; the gap walk still runs, and a grant
            ' found there drops this error entry.
            If 0 = w被保一覧.Count() Then
                If False = i利用者情報.IsYuko Then
                    a利用者別.エラー要因 = en.請求_利用者JOB_定義.エラー_無効
                Else
                    a利用者別.エラー要因 = en.請求_利用者JOB_定義.エラー_被保_なし
                End If
                a利用者別.ErrMsg = "被保険者証が存在しません"
                With a利用者別
                    .ErrMsg = .ErrMsg + "(" _
                    + fc.d日付関係.__和暦HYY年MM月DD日_内部用(i最新被保証情報.kaisiBi(False)) + " ～ " _
                    + fc.d日付関係.__和暦HYY年MM月DD日_内部用(i最新被保証情報.syuryoBi(False)) + ")"
                End With
                b利用者_削除 = True
            Else
                For Each wk被保 As cデータ_利用者_医療保険_被保 In w被保一覧
                    a利用者別 = New cデータ_請求手順_利用者別
                    a利用者別.FK_利用者 = i利用者情報.PK_Key
                    a利用者別.氏名 = i利用者情報.simei
                    a利用者別.氏名_フリガナ = i利用者情報.KanaSei + " " + i利用者情報.KanaMei

                    a利用者別.エラー要因 = en.請求_利用者JOB_定義.エラー_なし
                    a利用者別.ErrMsg = ""

                    a利用者別.医療_保険種類 = ""
                    a利用者別.医療_保険者番号 = ""
                    a利用者別.医療_保険者名 = ""
                    a利用者別.医療_記号番号 = ""
                    a利用者別.医療_月内_保険開始日DD = 0
                    a利用者別.医療_月内_保険終了日DD = 0

                    a利用者別.医療_保険種類 = wk被保.保険種類
                    a利用者別.医療_保険者番号 = wk被保.保険者番号
                    a利用者別.医療_保険者名 = wk被保.保険者名
                    a利用者別.医療_記号番号 = wk被保.記号_番号
                    a利用者別.医療_月内_保険開始日DD = fc.d日付関係.日付D_Int(wk被保.有効期間_開始)
                    a利用者別.医療_月内_保険終了日DD = fc.d日付関係.日付D_Int(wk被保.有効期間_終了)
                    ' ReDim Preserve sets the upper bound to no_yokuwari, so the first card
                    ' overwrites the placeholder and each later card adds one element; the two
                    ' arrays stay the same length and index-aligned.
                    ReDim Preserve o開始日(no_yokuwari + 0)
                    ReDim Preserve o終了日(no_yokuwari + 0)
                    o開始日(no_yokuwari) = wk被保.有効期間_開始
                    o終了日(no_yokuwari) = wk被保.有効期間_終了
                    no_yokuwari += 1

                    ' Only the first grant overlapping the card is used (Exit For). Its in-month
                    ' dates are the intersection with the card, taking the later start and the
                    ' earlier end: card 1st–31st and grant 10th–25th give 10th–25th.
                    w公費一覧 = i利用者情報.GetKohiInf_IryoN(wk被保.有効期間_開始, wk被保.有効期間_終了, 190001)
                    If Nothing Is w公費一覧 Then
                    Else
                        For Each wk公費 As cデータ_利用者_医療保険_公費 In w公費一覧
                            With a利用者別
                                .医療_保険種類 += "・公"
                                If DateTime.Compare(wk被保.有効期間_開始, wk公費.有効期間_開始) < 0 Then
                                    a利用者別.医療_公費_当月開始日 = wk公費.有効期間_開始
                                Else
                                    a利用者別.医療_公費_当月開始日 = wk被保.有効期間_開始
                                End If
                                If DateTime.Compare(wk被保.有効期間_終了, wk公費.有効期間_終了) > 0 Then
                                    a利用者別.医療_公費_当月終了日 = wk公費.有効期間_終了
                                Else
                                    a利用者別.医療_公費_当月終了日 = wk被保.有効期間_終了
                                End If
                            End With
                            Exit For
                        Next
                    End If
                    a可能帳票一覧.Add(a利用者別)
                Next
            End If

            ' Second pass: starting at month end, each gap between dt終了日 and the end of the next
            ' recorded card is searched for grants. Gaps come out right only if the cards are
            ' listed latest first, since each card's start minus one day becomes the next gap's
            ' end.
            Dim dt月初 As Date = fc.d日付関係.月初(i対象年月)
            Dim dt月末 As Date = fc.d日付関係.月末(i対象年月)
            Dim dt開始日 As Date
            Dim dt終了日 As Date
            dt終了日 = dt月末
            For ix被保証 As Integer = 0 To UBound(o開始日)
                ' A gap exists only if the current end lies after this card's end; a MinValue card
                ' end makes the gap start on the first of the month.
                If DateTime.Compare(dt終了日, o終了日(ix被保証)) > 0 Then
                    If DateTime.Compare(DateTime.MinValue, o終了日(ix被保証)) = 0 Then
                        dt開始日 = dt月初
                    Else
                        dt開始日 = fc.d日付関係.翌日または前日(o終了日(ix被保証), 1)
                    End If
                    w公費一覧 = i利用者情報.GetKohiInf_IryoN(dt開始日, dt終了日, 190001)
                    If Nothing Is w公費一覧 Then
                    Else
                        Dim kix_公費 As Integer = 0
                        Dim w公費 As New cデータ_利用者_医療保険_公費
                        Dim bフラグ As Boolean = False
                        ' The grants in a gap are merged into entries. The first grant opens an
                        ' entry clipped to the gap. A later grant that misses the open entry and
                        ' shares the 制度 of the grant that opened it closes that entry and opens a
                        ' new one. Any other later grant widens the open entry.
                        For Each wk公費 In w公費一覧
                            kix_公費 += 1
                            If 1 < kix_公費 Then
                                ' Example: gap 1st–31st, grant A 1st–10th. Grant B 20th–31st with
                                ' A's 制度 gives two entries, 1st–10th and 20th–31st; with a
                                ' different 制度 it gives one entry, 1st–31st.
                                If DateTime.Compare(a利用者別.医療_公費_当月開始日, wk公費.有効期間_終了) > 0 OrElse _
                                    DateTime.Compare(a利用者別.医療_公費_当月終了日, wk公費.有効期間_開始) < 0 Then
                                    If w公費.制度 = wk公費.制度 Then

                                        a可能帳票一覧.Add(a利用者別)
                                        a利用者別 = New cデータ_請求手順_利用者別
                                        bフラグ = False
                                    Else
                                        bフラグ = True
                                    End If
                                Else
                                    bフラグ = True
                                End If
                            Else
                                a利用者別 = New cデータ_請求手順_利用者別
                                bフラグ = False
                            End If
                            If False = bフラグ Then
                                a利用者別.エラー要因 = en.請求_利用者JOB_定義.エラー_なし
                                a利用者別.ErrMsg = ""

                                a利用者別.医療_保険種類 = ""
                                a利用者別.医療_保険者番号 = ""
                                a利用者別.医療_保険者名 = ""
                                a利用者別.医療_記号番号 = ""
                                a利用者別.医療_月内_保険開始日DD = 0
                                a利用者別.医療_月内_保険終了日DD = 0
                                a利用者別.医療_保険種類 = "公費"
                                a利用者別.FK_利用者 = i利用者情報.PK_Key
                                a利用者別.氏名 = i利用者情報.simei
                                a利用者別.氏名_フリガナ = i利用者情報.KanaSei + " " + i利用者情報.KanaMei
                            Else
                            End If
                            If (1 = kix_公費) OrElse _
                                ((1 < kix_公費) AndAlso (False = bフラグ)) Then
                                If DateTime.Compare(dt開始日, wk公費.有効期間_開始) < 0 Then
                                    a利用者別.医療_公費_当月開始日 = wk公費.有効期間_開始
                                Else
                                    a利用者別.医療_公費_当月開始日 = dt開始日
                                End If
                                If DateTime.Compare(dt終了日, wk公費.有効期間_終了) > 0 Then
                                    a利用者別.医療_公費_当月終了日 = wk公費.有効期間_終了
                                Else
                                    a利用者別.医療_公費_当月終了日 = dt終了日
                                End If
                                w公費 = wk公費
                            Else
                                ' When widening, the start moves back to the grant's start if that
                                ' lies inside the gap, otherwise to the gap start; the end moves
                                ' forward the same way, so the entry never leaves the gap.
                                If DateTime.Compare(a利用者別.医療_公費_当月開始日, wk公費.有効期間_開始) > 0 AndAlso _
                                    DateTime.Compare(dt開始日, wk公費.有効期間_開始) < 0 Then
                                    a利用者別.医療_公費_当月開始日 = wk公費.有効期間_開始
                                ElseIf DateTime.Compare(a利用者別.医療_公費_当月開始日, wk公費.有効期間_開始) > 0 Then
                                    a利用者別.医療_公費_当月開始日 = dt開始日
                                End If
                                If DateTime.Compare(a利用者別.医療_公費_当月終了日, wk公費.有効期間_終了) < 0 AndAlso _
                                    DateTime.Compare(dt終了日, wk公費.有効期間_終了) > 0 Then
                                    a利用者別.医療_公費_当月終了日 = wk公費.有効期間_終了
                                ElseIf DateTime.Compare(a利用者別.医療_公費_当月終了日, wk公費.有効期間_終了) < 0 Then
                                    a利用者別.医療_公費_当月終了日 = dt終了日
                                End If
                            End If

                            ' The open entry is added only at the last grant, so each entry is
                            ' added once, either here or when a same-制度 grant replaces it.
                            If (w公費一覧.Count = kix_公費) Then
                                a可能帳票一覧.Add(a利用者別)
                            End If
                            ' Any grant in a gap clears the error flag, so the error entry from
                            ' the no-card case is never returned alongside grant entries.
                            b利用者_削除 = False
                        Next
                    End If
                End If
                ' The next, earlier gap ends the day before this card starts.
                dt終了日 = fc.d日付関係.翌日または前日(o開始日(ix被保証), -1)
            Next
            ' This is the leading stretch from the first of the month to just before the earliest
            ' card. Only its first grant becomes an entry, clipped to that stretch.
            If DateTime.Compare(dt終了日, dt月初) >= 0 Then

                w公費一覧 = i利用者情報.GetKohiInf_IryoN(dt月初, dt終了日, 190001)
                If Nothing Is w公費一覧 Then
                Else
                    For Each wk公費 In w公費一覧
                        a利用者別 = New cデータ_請求手順_利用者別
                        a利用者別.FK_利用者 = i利用者情報.PK_Key
                        a利用者別.氏名 = i利用者情報.simei
                        a利用者別.氏名_フリガナ = i利用者情報.KanaSei + " " + i利用者情報.KanaMei

                        a利用者別.エラー要因 = en.請求_利用者JOB_定義.エラー_なし
                        a利用者別.ErrMsg = ""

                        a利用者別.医療_保険種類 = ""
                        a利用者別.医療_保険者番号 = ""
                        a利用者別.医療_保険者名 = ""
                        a利用者別.医療_記号番号 = ""
                        a利用者別.医療_月内_保険開始日DD = 0
                        a利用者別.医療_月内_保険終了日DD = 0
                        a利用者別.医療_保険種類 = "公費"
                        If DateTime.Compare(dt月初, wk公費.有効期間_開始) < 0 Then
                            a利用者別.医療_公費_当月開始日 = wk公費.有効期間_開始
                        Else
                            a利用者別.医療_公費_当月開始日 = dt月初
                        End If
                        If DateTime.Compare(dt終了日, wk公費.有効期間_終了) > 0 Then
                            a利用者別.医療_公費_当月終了日 = wk公費.有効期間_終了
                        Else
                            a利用者別.医療_公費_当月終了日 = dt終了日
                        End If

                        a可能帳票一覧.Add(a利用者別)
                        b利用者_削除 = False
                        Exit For
                    Next
                End If
            End If
        End If
        ' The error entry is returned only when nothing cleared the flag: a deleted user, an
        ' invalid user on the billing tab, or no card and no grant found in any gap.
        If b利用者_削除 Then
            a可能帳票一覧.Add(a利用者別)
        End If

        Return a可能帳票一覧
    End Function

End Class
