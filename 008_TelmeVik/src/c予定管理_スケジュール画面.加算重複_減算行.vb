' Backs the schedule screen: it shows the insurance, public-funding and user burden amounts for
' the toggle's care/medical choice, opens a help page, blocks or warns about monthly additions set
' for both medical visiting nursing and care service types, and prunes standalone reduction rows
' before display. The pruning routines share one pattern. They collect candidate rows, search the
' same monthly list for a covering row of the same provider and sub-kind, and only then remove
' uncovered candidates. State is shared through m請求計算情報 and m請求計算情報_医療, with Is実績 choosing plan or
' actual data. The file also moves reduction rows to a new provider, shows the medical nursing
' panel, copies medical monthly additions, and provides sort comparers.
Imports System.Drawing
Imports System.Windows.Forms

Imports fc.Xsl
Imports System.Data.SqlClient
Imports fc.ShareFunction
Imports FcTmgProvider.TmgProvider
Imports FcFaxProvider


Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本

    '2013/10/09

    Private Sub クライアントForm_btn利用者負担額トグルボタンClick(sender As Object, e As System.EventArgs)

        ' Reentry guard: the handler sets this flag while it copies the selection to the other
        ' toggle, so a Click raised by that copy returns here at once instead of syncing back
        ' again.
        If mIsトグル_ボタン_Clickイベント無視 Then Exit Sub

        With クライアントForm

            ' 0 sums care and medical amounts, 1 shows only the care amounts and 2 only the
            ' medical totals. It stays 0 when the sender is not a MyComboButton, nothing is
            ' selected, or the key matches neither value.
            Dim i介護医療区分 As Integer = 0

            If TypeOf (sender) Is MyComboButton Then

                Dim btn As MyComboButton = TryCast(sender, MyComboButton)

                If 0 <= btn.SelectedIndex Then
                    ' Keys are compared through LCase, so the match ignores letter case.
                    If LCase(btn.SelectedItem.内部キー) = LCase("kaigo") Then
                        i介護医療区分 = 1

                    ElseIf LCase(btn.SelectedItem.内部キー) = LCase("iryo") Then
                        i介護医療区分 = 2
                    End If

                End If
                ' Two toggles, one on the main view and one on the provision-sheet view, are kept
                ' on the same index; whichever was clicked is the source and the other is set to
                ' match it.
                mIsトグル_ボタン_Clickイベント無視 = True
                If sender.Equals(m利用者負担額トグル_ボタン) Then
                    m利用者負担額トグル_ボタン_提供票ビュー用.SelectedIndex = m利用者負担額トグル_ボタン.SelectedIndex
                Else
                    m利用者負担額トグル_ボタン.SelectedIndex = m利用者負担額トグル_ボタン_提供票ビュー用.SelectedIndex
                End If
                mIsトグル_ボタン_Clickイベント無視 = False

            End If

            Dim i保険負担額 As Integer = 0
            Dim i公費負担額 As Integer = 0
            Dim i利用者負担額 As Integer = 0
            ' Care amounts seed the three sums and medical totals are added after, so in mode 0 a
            ' care insurance share of 9,000 plus a medical insurance share of 3,000 shows 12,000.
            If 0 = i介護医療区分 OrElse 1 = i介護医療区分 Then
                i保険負担額 = m金額_保険負担分_介護
                i公費負担額 = m金額_公費負担分_介護
                i利用者負担額 = m金額_利用者負担分_介護
            End If
            If 0 = i介護医療区分 OrElse 2 = i介護医療区分 Then
                ' In mode 2 the care block above was skipped, so these start from zero and show
                ' the medical totals alone.
                i保険負担額 += m請求計算情報_医療._合計_保険分
                i公費負担額 += m請求計算情報_医療._合計_公費分
                i利用者負担額 += m請求計算情報_医療._合計_利用者負担分
            End If

            ' Format with "##,##0" groups thousands and keeps at least one digit, so 12345 shows
            ' as "12,345 円" and 0 as "0 円". Each text is copied to the screen's own label so both
            ' displays always agree.
            .金額_保険分.Text = Format(i保険負担額, "##,##0") & " 円"
            Me.mLbl負担額情報_保険負担額_金額.Text = .金額_保険分.Text
            .金額_公費分.Text = Format(i公費負担額, "##,##0") & " 円"
            Me.mLbl負担額情報_公費負担額_金額.Text = .金額_公費分.Text
            .金額_利用者負担分.Text = Format(i利用者負担額, "##,##0") & " 円"
            Me.mLbl負担額情報_利用者負担額_数値.Text = .金額_利用者負担分.Text

        End With
    End Sub

    Private Sub クライアントForm_LinkClicked_単位数の説明(sender As Object, e As System.EventArgs)
        ' Which help page is opened depends only on whether the screen is showing actual results
        ' (Is実績) or the plan.
        Dim url As String = "http://www.support-desk.example/support/604.html"
        If Me.Is実績 Then
            url = "http://www.support-desk.example/support/603.html"
        End If

        fc.aシステム関係.URLまたはMailで開く(url)
    End Sub

    '2013/09/28
    '　加算重複チェック - ・訪問看護と定期巡回 -
    '　加算重複チェック - ・訪問看護と訪問介護 -
    ''' <summary>
    ''' 【加算重複チェック】
    ''' ・ 医療&放問看護の重複捜査
    ''' ・ 訪問看護と定期巡回
    ''' ・ 訪問看護と訪問介護
    ''' 
    ''' </summary>
    ''' <param name="i月単位情報">月単位前情報</param>
    ''' <param name="i月単位情報_医療">医療月単位情報</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function f_Check加算重複_訪問看護(i月単位情報 As c請求_月単位情報, i月単位情報_医療 As c医療_請求_月単位情報) As Boolean

#Region " ///加算重複チェック /// 「【共通】初期記述」 "

        ' Carries pass/fail across the four sections: each later section runs only while every
        ' earlier one passed. The first blocking section therefore stops the rest, and the final
        ' value is returned.
        Dim is実行 As Boolean = True

        Dim loop1 As Integer = 0
        Dim loop2 As Integer = 0

#End Region

#Region " ///加算重複チェック /// 「【共通】サービス種類」 "

        ' These labels appear only in the messages built by f_check医療系_加算別重複算定, so changing them
        ' changes what the user reads.
        Dim wサービス種類Str_医療 As String = "医療保険"
        Dim wサービス種類Str_13 As String = "13.訪問看護"
        Dim wサービス種類Str_63 As String = "63.予防訪問看護"
        Dim wサービス種類Str_76 As String = "76.定期巡回"
        Dim wサービス種類Str_77 As String = "77.複合型サービス"

        ' Index order is fixed: 0 is the medical insurance entry, and 1 to 4 are care service
        ' types 13, 63, 76 and 77. Every name and flag array passed with this list below must use
        ' the same order and length.
        Dim wサービス種類List() As String = New String() {wサービス種類Str_医療, _
                                                          wサービス種類Str_13, wサービス種類Str_63, _
                                                          wサービス種類Str_76, wサービス種類Str_77}

        Dim wチェック種類List() As String = Nothing
        Dim w算定済List() As Boolean = Nothing
#End Region

#Region " ///加算重複チェック /// 「２４時間対応（連絡）体制加算 || 緊急時訪問看護加算」 "

        If is実行 = True Then
            'wサービス種類、wチェック加算名に対応して、「同月中に既に登録されている事を確認！」を行う

            'チェック対象とするための加算名リスト設定
            Dim wチェック加算名List() As String = New String() {"２４時間対応（連絡）体制加算", _
                                                               "緊急時訪問看護加算", "緊急時訪問看護加算", _
                                                               "緊急時訪問看護加算", "緊急時訪問看護加算"}
            ' For this section the medical side is the 24-hour system flag, while each care type
            ' contributes its emergency-visit flag.
            Dim w加算値List() As Boolean = New Boolean() {i月単位情報_医療._Is24時間体制算定済, _
                                                          i月単位情報._13_Is緊急時訪問算定済, i月単位情報._63_Is緊急時訪問算定済, _
                                                          i月単位情報._76_Is緊急時訪問算定済, i月単位情報._77_Is緊急時訪問算定済}

            is実行 = f_check医療系_加算別重複算定(wサービス種類List, wチェック加算名List, w加算値List)

        End If

#End Region

#Region " /// 加算重複チェック /// 「特別管理加算」 "

        If is実行 = True Then

            Dim wチェック加算名List() As String = New String() {"特別管理加算", _
                                                                "特別管理加算", "特別管理加算", _
                                                                "特別管理加算", "特別管理加算"}

            ' The medical side reads _flg特別管理加算; each care type supplies its own
            ' special-management flag at the matching index.
            Dim w特別管理加算List() As Boolean = New Boolean() {i月単位情報_医療._flg特別管理加算, _
                                                                i月単位情報._13_Is特別管理算定済, i月単位情報._63_Is特別管理算定済, _
                                                                i月単位情報._76_Is特別管理算定済, i月単位情報._77_Is特別管理算定済}
            is実行 = f_check医療系_加算別重複算定(wサービス種類List, wチェック加算名List, w特別管理加算List)

        End If

#End Region

#Region " /// 加算重複チェック /// 「ターミナルケア加算」 "

        If is実行 = True Then

            ' Index 0 uses the wording ターミナルケア療養費, so messages about the medical side show that
            ' name instead of ターミナルケア加算.
            Dim wチェック加算名List() As String = New String() {"ターミナルケア療養費", _
                                                                "ターミナルケア加算", "ターミナルケア加算", _
                                                                "ターミナルケア加算", "ターミナルケア加算"}

            ' Type 63 has no terminal-care flag here, so a False placeholder keeps the indexes
            ' aligned and type 63 never takes part in this pair check.
            Dim wターミナルケア加算List() As Boolean = New Boolean() {i月単位情報_医療._Isターミナル算定済, _
                                                                i月単位情報._13_Isターミナル算定済, False, _
                                                                i月単位情報._76_Isターミナル算定済, i月単位情報._77_Isターミナル算定済}

            is実行 = f_check医療系_加算別重複算定(wサービス種類List, wチェック加算名List, wターミナルケア加算List)

        End If

#End Region

#Region " /// 加算重複チェック /// 「退院時共同指導加算」 "

        If is実行 = True Then
            ' When this ini setting is on, the discharge joint-guidance check is skipped and is実行
            ' keeps the result of the earlier sections.
            If PropIni.Is予定実績画面で退院時共同指導加算チェックなし Then
                '☆ 医療・介護同時チェックを除外する

            Else
                Dim wチェック加算名List() As String = New String() {"退院時共同指導加算", _
                                                                    "退院時共同指導加算", "退院時共同指導加算", _
                                                                    "退院時共同指導加算", "退院時共同指導加算"}

                ' Passing True as the last argument limits the check to medical-versus-care pairs
                ' and makes it a warning only, so this section never turns the result False.
                Dim w退院時共同指導加算List() As Boolean = New Boolean() {i月単位情報_医療._Is退院時共同算定済, _
                                                                     i月単位情報._13_Is退院時共同算定済, i月単位情報._63_Is退院時共同算定済, _
                                                                     i月単位情報._76_Is退院時共同算定済, i月単位情報._77_Is退院時共同算定済}

                '2013/11/12 引数「 is医療に対し介護のチェックのみ」をTrueとする
                is実行 = f_check医療系_加算別重複算定(wサービス種類List, wチェック加算名List, w退院時共同指導加算List, True)

            End If

        End If

#End Region

        ' True unless a section found a blocking duplicate; warnings from the discharge section do
        ' not affect it.
        Return is実行
    End Function

    ''' <summary>
    ''' 
    ''' </summary>
    ''' <param name="wサービス種類List">チェック対象とするサービス種類の配列</param>
    ''' <param name="wチェック加算名List">チェック対象とする加算名の配列</param>
    ''' <param name="w加算値List">上記に対応する加算値の配列</param>
    ''' <param name="is医療に対し介護のチェックのみ">【用途】「訪問看護と訪問介護の加算重複チェック の除外処理」</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function f_check医療系_加算別重複算定(ByVal wサービス種類List() As String, _
                                                    ByVal wチェック加算名List() As String, _
                                                    ByVal w加算値List() As Boolean, _
                                                    Optional ByVal is医療に対し介護のチェックのみ As Boolean = False) As Boolean

        ' Starts True and only a blocking pair sets it False. Example: flags {True, False, True,
        ' False, True} report pairs (0,2), (0,4) and (2,4), one message box each, and return
        ' False. In warning-only mode only (0,2) and (0,4) are shown and True is returned.
        Dim is実行 As Boolean = True

#Region "■ /// 加算重複チェック １回目（外側）ループ ■///"
        'チェックを多重でする為のループ
        Dim loop1 As Integer = 0
        Dim loop2 As Integer = 0

        ' The outer index walks every entry and the inner loop starts one past it, so each pair is
        ' visited once. Both loops are bounded by the service list length, so the name and flag
        ' arrays must be at least that long or indexing throws.
        For loop1 = 0 To wサービス種類List.Length - 1

            ' In warning-only mode index 0, the medical entry, is the only first member of a pair,
            ' so duplicates between two care types are never reported.
            If is医療に対し介護のチェックのみ AndAlso 0 < loop1 Then
                '■ 2013/11/12 考え方の変更 ■
                '「医療に対し介護のチェックのみ」
                '   →　医療の加算が登録されていたら、介護の加算が登録されていても良いとする

                Exit For
            End If

            'チェック対象とするサービス種類が登録されていれば
            If w加算値List(loop1) = True Then
#Region "■ /// 加算重複チェック ２回目（内側）ループ /// ■"
                'チェックを多重でする為のループ
                'チェック対象とするサービス種類が登録されていれば、loopを進めていって、対象サービス種類の登録チェックを行う
                For loop2 = loop1 + 1 To wサービス種類List.Length - 1
                    'チェック対象とするサービス種類が登録されていれば（加算重複チェック対象）
                    If w加算値List(loop2) = True Then

                        ' Both services and additions are named in index order; only the closing
                        ' sentence differs between the warning and the blocking message.
                        Dim add_Str As String

                        If is医療に対し介護のチェックのみ Then
                            '2013/11/11 追加
                            add_Str = "【医療系】" & vbCrLf _
                                           & wサービス種類List(loop1) & "の「" & wチェック加算名List(loop1) & "」と" & vbCrLf _
                                           & wサービス種類List(loop2) & "の「" & wチェック加算名List(loop2) & "」が、両方設定されています。" & vbCrLf _
                                           & "通常は同時に算定できないため再確認してください。"

                            ' Warning only: the user is told, and is実行 is left as it was.
                            MsgBox(add_Str, MsgBoxStyle.OkOnly)
                        Else

                            add_Str = "【医療系】" & vbCrLf _
                                       & wサービス種類List(loop1) & "の「" & wチェック加算名List(loop1) & "」と" & vbCrLf _
                                       & wサービス種類List(loop2) & "の「" & wチェック加算名List(loop2) & "」が、両方設定されています。" & vbCrLf _
                                        & "同月に両方算定することはできません。"

                            MsgBox(add_Str, MsgBoxStyle.OkOnly)
                            ' A blocking pair does not stop the loops, so every conflicting pair
                            ' still gets its own message before False is returned.
                            is実行 = False
                        End If


                    End If
                Next
#End Region
            End If
        Next


#End Region

        Return is実行
    End Function

    Private Sub s_set日割開始_線()
        ' The view's list is replaced with a new one, so days from a previously shown month do not
        ' remain.
        Myビュー_提供票._My日割開始日リスト = New List(Of Integer)

        Dim i月単位のデータ As c請求_月単位情報

        ' Plan or actual monthly data is chosen by Is実績 to match the schedule being displayed.
        i月単位のデータ = m請求計算情報.DB月単位情報_プラン
        If Me.Is実績 Then
            i月単位のデータ = m請求計算情報.DB月単位情報_実績
        End If
        ' For each of the ten type-76 prorated segments, both the start day and the day after the
        ' end day are taken as boundaries.
        Dim i日割開始List() As Integer = New Integer() { _
            i月単位のデータ.対象_76_給付単位_日割1_開始日 _
            , i月単位のデータ.対象_76_給付単位_日割1_終了日 + 1 _
            , i月単位のデータ.対象_76_給付単位_日割2_開始日 _
            , i月単位のデータ.対象_76_給付単位_日割2_終了日 + 1 _
            , i月単位のデータ.対象_76_給付単位_日割3_開始日 _
            , i月単位のデータ.対象_76_給付単位_日割3_終了日 + 1 _
            , i月単位のデータ.対象_76_給付単位_日割4_開始日 _
            , i月単位のデータ.対象_76_給付単位_日割4_終了日 + 1 _
            , i月単位のデータ.対象_76_給付単位_日割5_開始日 _
            , i月単位のデータ.対象_76_給付単位_日割5_終了日 + 1 _
            , i月単位のデータ.対象_76_給付単位_日割6_開始日 _
            , i月単位のデータ.対象_76_給付単位_日割6_終了日 + 1 _
            , i月単位のデータ.対象_76_給付単位_日割7_開始日 _
            , i月単位のデータ.対象_76_給付単位_日割7_終了日 + 1 _
            , i月単位のデータ.対象_76_給付単位_日割8_開始日 _
            , i月単位のデータ.対象_76_給付単位_日割8_終了日 + 1 _
            , i月単位のデータ.対象_76_給付単位_日割9_開始日 _
            , i月単位のデータ.対象_76_給付単位_日割9_終了日 + 1 _
            , i月単位のデータ.対象_76_給付単位_日割10_開始日 _
            , i月単位のデータ.対象_76_給付単位_日割10_終了日 + 1 }

        For Each wCntInt As Integer In i日割開始List
            ' Only values above 1 and up to the month-end day are kept, which drops day 1, unset
            ' zeros and end+1 past the month. Example: with a month-end value of 31, segment 1 as
            ' 1–10 and segment 2 as 11–31 give 1, 11, 11 and 32, so 11 is added twice. Unset
            ' segments give 0 and 1, both dropped.
            If 1 < wCntInt AndAlso wCntInt <= fc.d日付関係.日付D_Int(m請求計算情報.請求年月_月末) Then
                Myビュー_提供票._My日割開始日リスト.Add(wCntInt)
            End If
        Next

    End Sub

    ''' <summary>
    ''' 複合型サービスの場合、特定の行を提供票ビューに表示するために
    ''' 表示用Dataのスケジュールより削除
    ''' </summary>
    ''' <remarks>
    ''' 【複合型サービス】
    ''' ■「医療(精神)・特別指示書」減算行
    ''' </remarks>
    Private Sub s_delete複合型サービス_医療特別指示書減算行()

        Dim list As List(Of c月間DB_データ)

        ' Plan or actual monthly list by Is実績; uncovered rows are removed from this list object at
        ' the end.
        list = m請求計算情報.DB月間プラン_リスト
        If Me.Is実績 Then
            list = m請求計算情報.DB月間実績_リスト
        End If

        Dim list_Del As List(Of c月間DB_データ) = New List(Of c月間DB_データ)

        ' Candidates are type-77 rows flagged as standalone reduction rows.
        For Each wCostモデル As c月間DB_データ In list
            If wCostモデル.Intサービス種類 = 77 AndAlso _
             wCostモデル.Is地域密着型_7X_減算独立行 Then
                list_Del.Add(wCostモデル)
            End If
        Next

        Dim list_削除用 As List(Of c月間DB_データ) = New List(Of c月間DB_データ)

        For Each del_Class As c月間DB_データ In list_Del
            ' A candidate is kept when at least one type-77 row of the same provider, with
            ' sub-kind 訪問, 複合型サービス_訪問看護, 通所 or 宿泊, covers its start date; otherwise it is queued
            ' for removal.
            Dim is日割一致あり As Boolean = False
            For Each wCost月間モデル As c月間DB_データ In list
                Dim wSA種別 As en.小規模多機能サービス種別 = CType(fc.ToInt(wCost月間モデル.対象_7X_小規模多機能_サービス種別), en.小規模多機能サービス種別)

                If wCost月間モデル.Intサービス種類 = 77 Then

                Else
                    '※ 処理継続
                    Continue For

                End If


                If del_Class.FK_サービス事業所 = wCost月間モデル.FK_サービス事業所 Then

                    If wSA種別 = en.小規模多機能サービス種別.訪問 OrElse wSA種別 = en.小規模多機能サービス種別.複合型サービス_訪問看護 _
                      OrElse wSA種別 = en.小規模多機能サービス種別.通所 OrElse wSA種別 = en.小規模多機能サービス種別.宿泊 Then

                    Else
                        '☆ 比較は訪問・通所・宿泊の同一サービス提供種別とのみ

                        Continue For
                    End If

                Else
                    '※ 処理継続
                    Continue For

                End If

                ' A covering row without a proration start (0 or less) counts for the whole month,
                ' so the candidate is kept at once without a date test.
                If 0 < wCost月間モデル.対象_XX_日割開始日 Then
                    '★「サービス開始日時」が日割期間内であるかの判定

                    Dim i期間開始日 As Integer = wCost月間モデル.対象_XX_日割開始日
                    ' The period starts at the row's proration start and defaults to the month's
                    ' last day. It is cut to end the day before the next segment's start when that
                    ' segment exists.
                    Dim i期間終了日 As Integer = fc.d日付関係.日付D_Int(m請求計算情報.請求年月_月末)

                    Dim wCost月単位情報 As c請求_月単位情報 = m請求計算情報._p予定または実績_月単位情報DBデータ

                    ' Segment 3 is tested first, then 2, then 1, against the type-77 segment
                    ' starts in the monthly info. Example: with segment 1 starting on 1 and
                    ' segment 2 on 15, a row starting on 1 covers days 1–14. A row starting on 15
                    ' covers days 15 to month end, or up to the day before segment 3.
                    If wCost月単位情報.対象_77_給付単位_日割3_開始日 = i期間開始日 Then
                        '☆ [開始行]が「日割3」

                        '[終了行]は月末 -> 月間スケジュール期間となる

                    ElseIf wCost月単位情報.対象_77_給付単位_日割2_開始日 = i期間開始日 Then
                        '☆ [開始行]が「日割2」

                        '[終了行]の「 対象_77_給付単位_日割3_開始日 - 1」 -> 月間スケジュール期間となる
                        If 0 < wCost月単位情報.対象_77_給付単位_日割3_開始日 Then
                            '日割3[開始]がある
                            i期間終了日 = wCost月単位情報.対象_77_給付単位_日割3_開始日 - 1

                        Else
                            '日割3[開始]がない

                        End If

                    ElseIf wCost月単位情報.対象_77_給付単位_日割1_開始日 = i期間開始日 Then
                        '☆ [開始日]が「日割1」

                        '[終了行]の「 対象_77_給付単位_日割2_開始日 - 1」 -> 月間スケジュール期間となる
                        If 0 < wCost月単位情報.対象_77_給付単位_日割2_開始日 Then
                            '日割2[開始]がある
                            i期間終了日 = wCost月単位情報.対象_77_給付単位_日割2_開始日 - 1

                        Else
                            '日割2[開始]がない

                        End If

                    Else
                        ' If the row's start equals none of the three segment starts, fc._Assert
                        ' is called; should execution continue, the period still runs from the
                        ' row's start to month end.
                        fc._Assert(False, "医療指示書減算行削除：月単位と月間スケジュールの日割期間の矛盾あり - 日割開始日が一致しない")

                    End If


                    ' Only day numbers are compared. A candidate starting on day 10 falls inside a
                    ' 1–14 period and is kept. One starting on day 20 does not, and the scan moves
                    ' on to the next row.
                    If i期間開始日 <= fc.d日付関係.日付D_Int(del_Class.サービス開始日時) AndAlso _
                    fc.d日付関係.日付D_Int(del_Class.サービス開始日時) <= i期間終了日 Then
                        '[判定]【範囲内】
                        '今回対象データの「サービス開始日時」期間内に「小規模多機能サービス種別」が1つでも存在すれば、削除用リストに登録せず処理を抜ける
                        is日割一致あり = True

                        Exit For
                    End If

                Else
                    is日割一致あり = True

                    Exit For
                End If

            Next


            '削除用リストにない = （☆ 該当月間スケジュールに日割（一致する）がない）
            If is日割一致あり = False Then

                ' No row covered the candidate's start date, so it is queued for removal.
                list_削除用.Add(del_Class)
            End If


        Next


        ' Removal waits until both loops finish, because removing from a List(Of T) while For Each
        ' enumerates it throws InvalidOperationException.
        For Each del_Cost As c月間DB_データ In list_削除用
            list.Remove(del_Cost)
        Next

        If Me.mView表示形式 = en.View表示形式.週間 Then

        End If

    End Sub


    '2014/04/09
    Private Sub s_delete訪問看護の定期巡回_特別指示減算行()

        Dim list As List(Of c月間DB_データ)

        ' This routine takes its list from the property that already selects plan or actual,
        ' rather than testing Is実績 here.
        list = m請求計算情報._p予定または実績_月間DBデータ_リスト

        Dim list_Del As List(Of c月間DB_データ) = New List(Of c月間DB_データ)

        For Each wCostモデル As c月間DB_データ In list
            ' Candidates are type-13 rows whose 対象_13_サービス種別 converts to 2.
            If wCostモデル.Intサービス種類 = 13 AndAlso _
                fc.ToInt(wCostモデル.対象_13_サービス種別) = 2 Then
                list_Del.Add(wCostモデル)
            End If
        Next

        Dim list_削除用 As List(Of c月間DB_データ) = New List(Of c月間DB_データ)

        For Each del_Class As c月間DB_データ In list_Del
            Dim is日割一致あり As Boolean = False
            For Each wCost月間モデル As c月間DB_データ In list

                Dim wSC種別 As en.訪問看護_定期巡回用サービス種別 = CType(fc.ToInt(wCost月間モデル.対象_13_サービス種別), en.訪問看護_定期巡回用サービス種別)

                ' A covering row must be type 13, belong to the candidate's provider and have
                ' sub-kind 訪問; any other row is passed over without changing the result.
                If wCost月間モデル.Intサービス種類 = 13 AndAlso _
                    del_Class.FK_サービス事業所 = wCost月間モデル.FK_サービス事業所 AndAlso _
                    wSC種別 = en.訪問看護_定期巡回用サービス種別.訪問 Then
                    '☆ 処理継続


                    If 0 < wCost月間モデル.対象_XX_日割開始日 Then
                        '★「サービス開始日時」が日割期間内であるかの判定

                        Dim i期間開始日 As Integer = wCost月間モデル.対象_XX_日割開始日
                        Dim i期間終了日 As Integer = fc.d日付関係.日付D_Int(m請求計算情報.請求年月_月末)

                        Dim wCost月単位情報 As c請求_月単位情報 = m請求計算情報._p予定または実績_月単位情報DBデータ

                        ' Same segment lookup as the type-77 routine, but against the type-13
                        ' segment starts of the monthly info.
                        If wCost月単位情報.対象_13_給付単位_日割3_開始日 = i期間開始日 Then
                            '☆ [開始行]が「日割3」

                            '[終了行]は月末 -> 月間スケジュール期間となる

                        ElseIf wCost月単位情報.対象_13_給付単位_日割2_開始日 = i期間開始日 Then
                            '☆ [開始行]が「日割2」

                            '[終了行]の「 対象_13_給付単位_日割3_開始日 - 1」 -> 月間スケジュール期間となる
                            If 0 < wCost月単位情報.対象_13_給付単位_日割3_開始日 Then
                                '日割3[開始]がある
                                i期間終了日 = wCost月単位情報.対象_13_給付単位_日割3_開始日 - 1

                            Else
                                '日割3[開始]がない

                            End If

                        ElseIf wCost月単位情報.対象_13_給付単位_日割1_開始日 = i期間開始日 Then
                            '☆ [開始日]が「日割1」

                            '[終了行]の「 対象_13_給付単位_日割2_開始日 - 1」 -> 月間スケジュール期間となる
                            If 0 < wCost月単位情報.対象_13_給付単位_日割2_開始日 Then
                                '日割2[開始]がある
                                i期間終了日 = wCost月単位情報.対象_13_給付単位_日割2_開始日 - 1

                            Else
                                '日割2[開始]がない

                            End If

                        Else
                            fc._Assert(False, "特別指示減算行削除：月単位と月間スケジュールの日割期間の矛盾あり - 日割開始日が一致しない")

                        End If


                        ' The start date is tested against the derived period as in the type-77
                        ' routine; a hit ends the scan for this candidate.
                        If i期間開始日 <= fc.d日付関係.日付D_Int(del_Class.サービス開始日時) AndAlso _
                        fc.d日付関係.日付D_Int(del_Class.サービス開始日時) <= i期間終了日 Then
                            '[判定]【範囲内】
                            '今回対象データの「サービス開始日時」期間内に該当サービスが1つでも存在すれば、削除用リストに登録せず処理を抜ける
                            is日割一致あり = True

                            Exit For
                        End If

                    Else
                        ' A covering row without a proration start keeps the candidate whatever
                        ' its date.
                        is日割一致あり = True

                        Exit For
                    End If


                End If

            Next

            '削除用リストにない = （☆ 該当月間スケジュールに日割（一致する）がない）
            If is日割一致あり = False Then

                list_削除用.Add(del_Class)
            End If
        Next


        ' Deferred removal, for the same enumeration reason as in the other routines.
        For Each del_Cost As c月間DB_データ In list_削除用
            list.Remove(del_Cost)
        Next

    End Sub


    '2014/04/22
    Private Sub s_delete定期巡回_通所利用減算行()

        Dim list As List(Of c月間DB_データ)

        list = m請求計算情報.DB月間プラン_リスト
        If Me.Is実績 Then
            list = m請求計算情報.DB月間実績_リスト
        End If

        Dim list_Del As List(Of c月間DB_データ) = New List(Of c月間DB_データ)

        For Each wCostモデル As c月間DB_データ In list
            ' Candidates are type-76 standalone reduction rows from the plan or actual list chosen
            ' by Is実績.
            If wCostモデル.Intサービス種類 = 76 AndAlso _
             wCostモデル.Is地域密着型_7X_減算独立行 Then
                list_Del.Add(wCostモデル)
            End If
        Next

        Dim list_削除用 As List(Of c月間DB_データ) = New List(Of c月間DB_データ)

        For Each del_Class As c月間DB_データ In list_Del
            Dim is日割一致あり As Boolean = False
            For Each wCost月間モデル As c月間DB_データ In list

                Dim wTC種別 As en.定期巡回随時訪問介護看護サービス種別 = CType(fc.ToInt(wCost月間モデル.対象_7X_小規模多機能_サービス種別), en.定期巡回随時訪問介護看護サービス種別)

                If wCost月間モデル.Intサービス種類 = 76 AndAlso _
                    del_Class.FK_サービス事業所 = wCost月間モデル.FK_サービス事業所 Then

                    ' Only 定期巡回, 随時対応 and 随時訪問 rows of the same provider can keep a candidate;
                    ' Continue For moves past other sub-kinds to the next row.
                    If wTC種別 = en.定期巡回随時訪問介護看護サービス種別.定期巡回 _
                      OrElse wTC種別 = en.定期巡回随時訪問介護看護サービス種別.随時対応 _
                      OrElse wTC種別 = en.定期巡回随時訪問介護看護サービス種別.随時訪問 Then
                        '☆ 処理継続

                    Else
                        Continue For

                    End If

                    If 0 < wCost月間モデル.対象_XX_日割開始日 Then
                        '★「サービス開始日時」が日割期間内であるかの判定

                        Dim i期間開始日 As Integer = wCost月間モデル.対象_XX_日割開始日
                        Dim i期間終了日 As Integer = fc.d日付関係.日付D_Int(m請求計算情報.請求年月_月末)

                        Dim wCost月単位情報 As c請求_月単位情報 = m請求計算情報._p予定または実績_月単位情報DBデータ

                        ' The period lookup uses the type-76 segment starts, tested from segment 3
                        ' down to segment 1.
                        If wCost月単位情報.対象_76_給付単位_日割3_開始日 = i期間開始日 Then
                            '☆ [開始行]が「日割3」

                            '[終了行]は月末 -> 月間スケジュール期間となる

                        ElseIf wCost月単位情報.対象_76_給付単位_日割2_開始日 = i期間開始日 Then
                            '☆ [開始行]が「日割2」

                            '[終了行]の「 対象_76_給付単位_日割3_開始日 - 1」 -> 月間スケジュール期間となる
                            If 0 < wCost月単位情報.対象_76_給付単位_日割3_開始日 Then
                                '日割3[開始]がある
                                i期間終了日 = wCost月単位情報.対象_76_給付単位_日割3_開始日 - 1

                            Else
                                '日割3[開始]がない

                            End If

                        ElseIf wCost月単位情報.対象_76_給付単位_日割1_開始日 = i期間開始日 Then
                            '☆ [開始日]が「日割1」

                            '[終了行]の「 対象_76_給付単位_日割2_開始日 - 1」 -> 月間スケジュール期間となる
                            If 0 < wCost月単位情報.対象_76_給付単位_日割2_開始日 Then
                                '日割2[開始]がある
                                i期間終了日 = wCost月単位情報.対象_76_給付単位_日割2_開始日 - 1

                            Else
                                '日割2[開始]がない

                            End If

                        Else
                            fc._Assert(False, "通所利用減算行削除：月単位と月間スケジュールの日割期間の矛盾あり - 日割開始日が一致しない")

                        End If


                        If i期間開始日 <= fc.d日付関係.日付D_Int(del_Class.サービス開始日時) AndAlso _
                        fc.d日付関係.日付D_Int(del_Class.サービス開始日時) <= i期間終了日 Then
                            '[判定]【範囲内】
                            '今回対象データの「サービス開始日時」期間内に該当サービスが1つでも存在すれば、削除用リストに登録せず処理を抜ける
                            is日割一致あり = True

                            Exit For
                        End If

                    Else
                        is日割一致あり = True

                        Exit For
                    End If


                End If

            Next

            '削除用リストにない = （☆ 該当月間スケジュールに日割（一致する）がない）
            If is日割一致あり = False Then

                list_削除用.Add(del_Class)
            End If
        Next


        ' Monthly removals are applied before the weekly pass, which reads and edits its own
        ' weekly list.
        For Each del_Cost As c月間DB_データ In list_削除用
            list.Remove(del_Cost)
        Next


        ' The weekly plan has no proration check. A standalone reduction row is kept if any
        ' matching type-76 row of the same provider exists in the week. Candidates here are every
        ' standalone type-76 reduction row in the weekly plan.
        If Me.mView表示形式 = en.View表示形式.週間 Then

            Dim list_Del_週 As List(Of c週間DB_データ) = New List(Of c週間DB_データ)

            For Each wCostモデル_週 As c週間DB_データ In m請求計算情報.DB週間プラン_リスト
                If wCostモデル_週.Intサービス種類 = 76 AndAlso _
                 wCostモデル_週.Is地域密着型_7X_減算独立行 Then
                    list_Del_週.Add(wCostモデル_週)
                End If
            Next

            Dim list_削除用_週 As List(Of c週間DB_データ) = New List(Of c週間DB_データ)

            ' The weekly check keeps a candidate as soon as one row of the same provider has an
            ' allowed sub-kind; no dates are compared.
            For Each del_Class_週 As c週間DB_データ In list_Del_週
                Dim is日割一致あり_週 As Boolean = False
                For Each wCost週間モデル As c週間DB_データ In m請求計算情報.DB週間プラン_リスト

                    Dim wTC種別 As en.定期巡回随時訪問介護看護サービス種別 = CType(fc.ToInt(wCost週間モデル.対象_7X_小規模多機能_サービス種別), en.定期巡回随時訪問介護看護サービス種別)

                    If wCost週間モデル.Intサービス種類 = 76 AndAlso _
                        del_Class_週.FK_サービス事業所 = wCost週間モデル.FK_サービス事業所 Then

                        If wTC種別 = en.定期巡回随時訪問介護看護サービス種別.定期巡回 _
                              OrElse wTC種別 = en.定期巡回随時訪問介護看護サービス種別.随時対応 _
                              OrElse wTC種別 = en.定期巡回随時訪問介護看護サービス種別.随時訪問 Then
                            '☆ 処理継続

                        Else
                            Continue For

                        End If


                        is日割一致あり_週 = True

                        Exit For
                    End If

                Next

                '削除用リストにない = （☆ 該当週間スケジュールに一致するものがない）
                If is日割一致あり_週 = False Then

                    list_削除用_週.Add(del_Class_週)
                End If
            Next


            ' Removal from the weekly list is deferred so the For Each above never sees the list
            ' change.
            For Each del_Cost As c週間DB_データ In list_削除用_週
                m請求計算情報.DB週間プラン_リスト.Remove(del_Cost)
            Next

        End If

    End Sub


    '2014/06/09
    Private Sub s_change減算行や初期加算行のFK_事業所(ByVal i変更直前のFK_事業所 As String _
                                                      , ByVal i変更後FK_事業所 As String _
                                                      , ByVal i日割_開始日付 As Integer _
                                                      , ByVal i日割_終了日付 As Integer)

        Dim list As List(Of c月間DB_データ)

        ' Plan or actual list by Is実績. Rows are only reassigned here, not added or removed, so the
        ' list can be edited during the loop.
        list = m請求計算情報.DB月間プラン_リスト
        If Me.Is実績 Then
            list = m請求計算情報.DB月間実績_リスト
        End If

        ' Only rows of the previous provider are touched. Reduction rows move only when both
        ' proration dates match, initial-addition rows move whatever their dates, and all other
        ' rows keep their provider.
        For Each wCostモデル As c月間DB_データ In list
            If i変更直前のFK_事業所 = wCostモデル.FK_サービス事業所 Then
                If wCostモデル.Is地域密着型_7X_減算独立行 Then

                    ' Example: for dates 1 and 14, a reduction row prorated 1–14 moves to the new
                    ' provider, while one prorated 15–31 stays with the old one.
                    If i日割_開始日付 = wCostモデル.対象_XX_日割開始日 AndAlso _
                      i日割_終了日付 = wCostモデル.対象_XX_日割終了日 Then

                        wCostモデル.FK_サービス事業所 = i変更後FK_事業所
                    End If
                ElseIf wCostモデル.Is地域密着型_7X_初期加算行 Then

                    wCostモデル.FK_サービス事業所 = i変更後FK_事業所


                End If
            End If
        Next


    End Sub

#Region "//--- Welnolio ---//"
    Private Sub show訪問看護_医療保険_Welnolio()
        ' The detail button and the medical nursing group always share one visibility. They show
        ' only when the debug flag is on and the type-13 entry of the provider list is not an
        ' empty string; otherwise both are hidden.
        If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
            クライアントForm.btn_療養費明細情報.Visible = Not "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(13)

            クライアントForm.grp医療訪問看護情報.Visible = Not "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(13)
        Else

            クライアントForm.btn_療養費明細情報.Visible = False
            クライアントForm.grp医療訪問看護情報.Visible = False

        End If
    End Sub

    Private Sub disp医療訪問看護情報()
        Dim wCls月単位情報 As c医療_請求_月単位情報
        With クライアントForm

            ' The label is cleared first so that, when no monthly info exists for the current
            ' mode, no earlier period text remains.
            .lbl指示書期間.Text = ""
            ' Plan or actual medical monthly info is chosen by Is実績.
            wCls月単位情報 = m請求計算情報_医療.DB月単位情報_予定
            If Me.Is実績 Then
                wCls月単位情報 = m請求計算情報_医療.DB月単位情報_実績
            End If
            If Not wCls月単位情報 Is Nothing Then
                .lbl指示書期間.Text = wCls月単位情報.make最新の指示期間_スケジュール画面表示用
            End If
        End With
    End Sub


    '2013/10/09
    Private Sub AddHandler_Sub_Welnolio()

        ' Each call attaches one more handler, so running this twice would make a single click run
        ' the handler twice.
        AddHandler クライアントForm.btn_療養費明細情報._MyClick, AddressOf クライアントForm_btn_療養費明細情報_ボタン_Click

    End Sub

    '
    ' 2013/11/10
    '
    ' 2013/11/15
    ' 処理追加修正

    Private Sub s_SetOn医療_月単位加算(ByVal toSd As c医療_月間DB_データ, ByVal fromSd As c医療_月間DB_データ)

        '体制加算 「２4時間体制加算」については、自動でチェックを入れる
        '体制加算は,互いに排他的なものである。設定されている体制算定のどれかが、チェックされている場合があり、
        'それを複製する。
        '
        If 0 < fc.ToInt(fromSd.体制加算_２４時間) Then
            ' Copies only values that are set on fromSd: numeric additions when fc.ToInt gives a
            ' positive number. When fromSd's value converts to 0 or less, toSd keeps whatever it
            ' already had, so this never clears a setting.
            toSd.体制加算_２４時間 = fromSd.体制加算_２４時間
        End If

        If 0 < fc.ToInt(fromSd.特別管理加算) Then
            toSd.特別管理加算 = fromSd.特別管理加算
        End If

        If 0 < fc.ToInt(fromSd.退院時共同指導加算) Then
            toSd.退院時共同指導加算 = fromSd.退院時共同指導加算
        End If

        '算定済み（計上済みか否か）か、計上済みであれば、チェックを入れる（複製する）
        If fromSd.特別管理指導加算 = True Then
            ' Flag additions copy only a True; a False on fromSd never turns off a True already on
            ' toSd.
            toSd.特別管理指導加算 = fromSd.特別管理指導加算
        End If

        If fromSd.在宅患者連携指導加算 = True Then
            toSd.在宅患者連携指導加算 = fromSd.在宅患者連携指導加算
        End If

        If fromSd.退院支援指導加算 = True Then
            toSd.退院支援指導加算 = fromSd.退院支援指導加算
        End If

        If fromSd.在宅患者緊急時カンファレンス加算 = True Then
            toSd.在宅患者緊急時カンファレンス加算 = fromSd.在宅患者緊急時カンファレンス加算
        End If

        If fromSd.精神科重症患者早期集中支援管理連携加算 = True Then
            toSd.精神科重症患者早期集中支援管理連携加算 = fromSd.精神科重症患者早期集中支援管理連携加算
        End If


    End Sub

    ''' <summary>
    ''' Data holder for one charge line: code, name, count, unit price and billing unit, plus a
    ''' cSqlString in 更新キーList.
    ''' </summary>
    Private Class c居住サービス_Data
        ''' <summary>
        ''' Created by the constructor, so a new instance never starts with Nothing in this field.
        ''' </summary>
        Public 更新キーList As cSqlString

        Public 課金コード As String
        Public 名称 As String
        Public 回数 As Integer
        Public 単価 As Integer
        Public _課金単位 As cデータ_登録_有料サービス.en課金単位

        Public Sub New()
            更新キーList = New cSqlString
        End Sub

    End Class

    ''' <summary>
    ''' 「開始日時（文字列）」昇順でソートするためのクラス
    ''' </summary>
    ''' <remarks></remarks>
    Private Class cソート_月間_値比較
        Implements IComparer(Of c月間DB_データ)

        ''' <summary>
        ''' Nothing sorts before any row, and two Nothings compare equal. Rows are ordered by the
        ''' text of 西暦YMDHMS of the start time, then "." and the service type, compared as strings.
        ''' Ordering therefore follows that formatted text, and rows with equal start text are
        ''' ordered by the service-type text.
        ''' </summary>
        Public Function Compare(ByVal o1 As c月間DB_データ _
                          , ByVal o2 As c月間DB_データ) As Integer _
                     Implements System.Collections.Generic.IComparer(Of c月間DB_データ).Compare

            If o1 Is Nothing Then
                If o2 Is Nothing Then
                    Return 0
                Else
                    Return -1
                End If
            Else
                If o2 Is Nothing Then
                    If o1 Is Nothing Then
                        Return 0
                    Else
                        Return 1
                    End If
                Else

                    ' Example: two rows with the same start text and service types "13" and "76"
                    ' get keys ending ".13" and ".76", so the type-13 row sorts first.
                    Dim w1 As String = fc.d日付関係.西暦YMDHMS(o1.サービス開始日時) _
                                       & "." & o1.対象_サービス種類
                    Dim w2 As String = fc.d日付関係.西暦YMDHMS(o2.サービス開始日時) _
                                        & "." & o2.対象_サービス種類

                    If w1 > w2 Then
                        Return 1
                    ElseIf w1 = w2 Then
                        Return 0

                    Else
                        Return -1

                    End If

                End If

            End If
        End Function

    End Class
    ''' <summary>
    ''' Orders display rows by provider, service-type prefix and codes, so lines of one provider and
    ''' type sit together.
    ''' </summary>
    Private Class cソート_月間_期間スケジュール
        Implements IComparer(Of c表示用スケジュール_共通)

        Public Function Compare(ByVal o1 As c表示用スケジュール_共通 _
                          , ByVal o2 As c表示用スケジュール_共通) As Integer _
                     Implements System.Collections.Generic.IComparer(Of c表示用スケジュール_共通).Compare

            If o1 Is Nothing Then
                If o2 Is Nothing Then
                    Return 0
                Else
                    Return -1
                End If
            Else
                If o2 Is Nothing Then
                    If o1 Is Nothing Then
                        Return 0
                    Else
                        Return 1
                    End If
                Else

                    ' The key joins the provider FK, the first two characters of the service type,
                    ' the service code and the welfare-equipment product code. Service code and
                    ' product code have no separator between them.
                    Dim w1 As String = o1.FK_サービス事業所 _
                                       & "." & Mid(o1.対象_サービス種類, 1, 2) _
                                       & "." & o1.サービスコード _
                                       & o1.福祉用具_商品コード

                    Dim w2 As String = o2.FK_サービス事業所 _
                                       & "." & Mid(o2.対象_サービス種類, 1, 2) _
                                       & "." & o2.サービスコード _
                                        & o2.福祉用具_商品コード


                    ' Equal keys return 0; List.Sort is not stable, so rows with identical keys
                    ' may come out in any order.
                    If w1 > w2 Then
                        Return 1
                    ElseIf w1 = w2 Then
                        Return 0

                    Else
                        Return -1

                    End If

                End If

            End If
        End Function

    End Class
    ''' <summary>
    ''' Same ordering rule as cソート_月間_値比較, applied to medical monthly rows.
    ''' </summary>
    Private Class cソート_医療_月間_値比較
        Implements IComparer(Of c医療_月間DB_データ)

        Public Function Compare(ByVal o1 As c医療_月間DB_データ _
                          , ByVal o2 As c医療_月間DB_データ) As Integer _
                     Implements System.Collections.Generic.IComparer(Of c医療_月間DB_データ).Compare

            If o1 Is Nothing Then
                If o2 Is Nothing Then
                    Return 0
                Else
                    Return -1
                End If
            Else
                If o2 Is Nothing Then
                    If o1 Is Nothing Then
                        Return 0
                    Else
                        Return 1
                    End If
                Else

                    ' Same start-time-then-service-type text key as the care comparer, so care and
                    ' medical lists sort by the same rule.
                    Dim w1 As String = fc.d日付関係.西暦YMDHMS(o1.サービス開始日時) _
                                       & "." & o1.対象_サービス種類
                    Dim w2 As String = fc.d日付関係.西暦YMDHMS(o2.サービス開始日時) _
                                        & "." & o2.対象_サービス種類

                    If w1 > w2 Then
                        Return 1
                    ElseIf w1 = w2 Then
                        Return 0

                    Else
                        Return -1

                    End If

                End If

            End If
        End Function

    End Class

#End Region


End Class
