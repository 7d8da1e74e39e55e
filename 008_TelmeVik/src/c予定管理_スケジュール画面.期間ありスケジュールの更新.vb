' Merges a period-type schedule (short stays, equipment rental, night visits, small multi-function
' care and others) from the service balloon into the in-memory monthly list, and removes records
' that overlap it. Is実績 picks the working set for every method: the actual lists in m請求計算情報 when
' set, the plan lists otherwise. The main update reads and clears two one-shot Run flags, then
' turns the schedule object into monthly DB rows. For some types it recomputes day-split month
' info. It then replaces or appends the row and, when the overlap flag was set, deletes
' overlapping rows. The other methods are an overlap check run beforehand, a first-visit addition
' marker and a default-status setter.
Option Strict Off
Option Explicit On

Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本

    ''' <summary>
    ''' Marks a plan month as provisional when no status button is selected yet. A month that
    ''' already has 試算, 暫定 or 確定 chosen is left as it is.
    ''' </summary>
    Private Sub set状態ボタンを暫定にする()

        ' Actual-mode screens have no status to default, so the method leaves at once.
        If Isプラン = False Then Exit Sub

        With クライアントForm

            ' Runs only when all three status buttons are unselected, so a status the user already
            ' chose is never overwritten.
            If .btn状態_試算._MyIs選択状態 = False AndAlso _
               .btn状態_暫定._MyIs選択状態 = False AndAlso _
               .btn状態_確定._MyIs選択状態 = False Then

                '変更されたら、月間DB_月単位情報データをみて
                '状態が分からないので、
                'とりあえず暫定にしとく
                .btn状態_暫定._MyIs選択状態 = True
                ' The redraw is forced so the button shows the new selection without waiting for
                ' another repaint.
                .btn状態_暫定.Refresh()

                'DB上の状態を暫定にしとく
                '（他で使われる可能性を考え、）
                Dim wDB月単位情報 = mCmb対象年月リスト(.cmb対象年月.SelectedIndex)
                ' The month record is found by the month combo's SelectedIndex, so mCmb対象年月リスト
                ' must stay aligned one-to-one with the combo items.
                wDB月単位情報.XX_状態 = "暫定"

            End If
        End With

    End Sub

    '期間重複入力
    Public Overrides Function 短期系スケジュール_期間重複スケジュール削除確認(ByVal kaisiBi As Date, ByVal syuryoBi As Date) As Boolean
        ' Returns True as soon as one other row overlaps the period kaisiBi–syuryoBi. Callers can
        ' use it to ask about deleting before the update runs. Unlike the deletion loop in the
        ' update method, it does not skip 夜間訪問_基本 rows and does not apply the first/last-day
        ' option.
        Dim wDB月間リスト = m請求計算情報.DB月間プラン_リスト
        If Is実績 Then wDB月間リスト = m請求計算情報.DB月間実績_リスト

        ' Both bounds and each row's dates go through the same 西暦YMD/CDate round trip, so every
        ' comparison below uses values normalised the same way.
        Dim wstart = CDate(fc.d日付関係.西暦YMD(kaisiBi))
        Dim [wend] = CDate(fc.d日付関係.西暦YMD(syuryoBi))

        For Each wDB月間 In wDB月間リスト
            With wDB月間
                ' Equipment rental and 7X initial-addition rows can share days with any stay, so
                ' they never count as overlaps.
                If .Is福祉用具 Then
                    '削除チェックしない！！
                    Continue For
                End If

                '地域密着型訪問介護・初期加算・　区分支給限度基準額外行
                If .Is地域密着型_7X_初期加算行 Then
                    Continue For
                End If

                Dim wDB月間開始日 = CDate(fc.d日付関係.西暦YMD(.サービス開始日時))
                Dim wDB月間終了日 = CDate(fc.d日付関係.西暦YMD(.サービス終了日時))

                ' The row being edited in the balloon matches on 更新キー and is skipped so it cannot
                ' overlap itself.
                If m吹き出し表示用データ.更新キー = .更新キー Then
                    Continue For    '自分自身
                End If
                ' A row counts as overlapping when its start date or its end date falls inside the
                ' period, bounds included. For a new period of 10th–15th, a row from 12th–20th
                ' hits on its start, while a row from 1st–9th fails both tests and is skipped.
                If wstart <= wDB月間開始日 AndAlso wDB月間開始日 <= [wend] Then
                    '期間外と終日重複はチェックしない
                    '10/25　月末対応　→開始日・終了日そのもの一緒はOKとする、
                Else
                    If (wstart <= wDB月間終了日 AndAlso wDB月間終了日 <= [wend]) = False Then
                        Continue For
                    End If
                End If

                Return True
            End With
        Next
        ' Also reached when the list is empty or every row was skipped.
        Return False

    End Function

    ''' <summary>
    ''' 訪問介護・初回加算のチェック
    ''' </summary>
    ''' <param name="wNewList">ソースデータ</param>
    ''' <param name="wプランまたは実績スケジュールリスト">ON修正対象</param>
    Private Sub check訪問介護_初回加算(ByVal wNewList As List(Of c月間DB_データ), ByRef wプランまたは実績スケジュールリスト As List(Of c月間DB_データ))
        ' Only the office of the matching source row is used below; wDate is set but not read.
        Dim wIsがあり = False
        Dim wDate = New Date
        Dim wjigyousyo As String = ""
        'あればセット
        For Each wDB As c月間DB_データ In wNewList
            ' Looks for the first source row whose first-visit addition code is 2 and whose
            ' service type matches the balloon schedule's type. Only that row's office is kept.
            If 2 = fc.ToInt(wDB.対象_11_初回加算, False) AndAlso _
               fc.ToInt(wDB.対象_サービス種類, False) = fc.ToInt(Run.サービス種類吹き出し_スケジュールデータ.サービス種類, False) Then
                wIsがあり = True
                wDate = wDB.サービス開始日時
                wjigyousyo = wDB.FK_サービス事業所
                Exit For
            End If
        Next

        ' Without such a source row, the target list is not touched at all.
        If wIsがあり Then
            '追加時は、一番▲するものをセット
            Dim wDB1件目 As c月間DB_データ = Nothing
            ' Only target rows with the same service type and the same office as the source row
            ' take part. Other rows keep their 対象_11_初回加算 value.
            For Each wDB As c月間DB_データ In wプランまたは実績スケジュールリスト
                If fc.ToInt(Run.サービス種類吹き出し_スケジュールデータ.サービス種類, False) <> fc.ToInt(wDB.対象_サービス種類, False) Then
                    Continue For
                End If
                If wjigyousyo <> wDB.FK_サービス事業所 Then
                    Continue For
                End If

                If wDB1件目 Is Nothing Then
                    wDB1件目 = wDB
                Else
                    ' Keeps a running earliest start. A row replacing the current earliest leaves
                    ' the old one unmarked, while a row not earlier than it is marked. For starts
                    ' in the order 3rd, 1st, 5th: the 3rd is displaced unmarked, the 5th is
                    ' marked, and the 1st is marked after the loop.
                    If wDB1件目.サービス開始日時 > wDB.サービス開始日時 Then
                        wDB1件目 = wDB
                    Else
                        wDB.対象_11_初回加算 = "2.あり"
                    End If
                End If
            Next

            ' Nothing is marked here when no target row matched the type and office.
            If wDB1件目 IsNot Nothing Then
                wDB1件目.対象_11_初回加算 = "2.あり"
            End If
        End If

    End Sub

    '期間開始と終了の指定をうけつけ（削除の場合は終了のみ必要）
    '期間入力の場合は、削除のパターンとあたらしい期間入力のパターンあり。
    Private Sub サービス種類吹き出し_期間ありスケジュールの更新(ByRef iスケジュールデータ_基本 As c請求_基本)


        '期間重複入力を表すフラグーーーーーーーーーーーーーーー
        Dim w重複パターンフラグMemory = Run.サービス種類吹き出し_短期系_期間重複スケジュールの削除
        ' The flag is read into a local and cleared before any early exit, so it applies to this
        ' single update and never carries over to the next one.
        Run.サービス種類吹き出し_短期系_期間重複スケジュールの削除 = False
        '20/03/22　初日と最終日　フラグも
        Dim w初日最終日MemoryOption = Run.サービス種類吹き出し_短期系_期間重複スケジュールの初日と最終日オプション
        ' The first/last-day option is consumed the same way, together with the overlap flag.
        Run.サービス種類吹き出し_短期系_期間重複スケジュールの初日と最終日オプション = False
        'ーーーーーーーーーーーーーーーーーーーーーーーーーーーーーーーーーーーー

        Dim wDB月単位情報 = m請求計算情報.DB月単位情報_プラン
        ' Month info feeds the user key and main key used to build rows, and is the object the
        ' day-split recalculation updates.
        If Is実績 Then wDB月単位情報 = m請求計算情報.DB月単位情報_実績


        ' 期間指定を行うタイプのサービス種類に変更
        '
        ' サービス種類
        '    63	28	訪問看護_予防
        '    38	1	短期入所生活介護
        '    40	3	短期入所療養介護型老人保健施設
        '    43	5	短期入所療養介護型医療施設
        '    45	25	短期入所療養介護_予防
        '    48	6	特定施設短期
        '    17	7	福祉用具貸与
        '    67	8	福祉用具貸与_予防
        '    51	10a	グループホーム短期入所生活介護
        '    53	10b	短期利用居宅介護費_予防
        '    55	26	小規模多機能
        '    57	27	小規模多機能_予防
        '    59	30	夜間対応型訪問介護
        '    13	13	訪問看護
        '    42	16	介護保険外
        '    47	18	短期入所療養介護
        '    52	22	短期利用居宅介護費（日単位）
        '    22a	16	保険外
        '    22b	22	移送
        '    22c	18	介護保険給付外（全額自己負担）

        If TypeOf iスケジュールデータ_基本 Is c月間スケジュール27_特定施設短期 OrElse _
           TypeOf iスケジュールデータ_基本 Is c月間スケジュール17_福祉用具 Then
        Else
            ' Only the listed types go on; any other schedule leaves without changes. Visiting
            ' nursing (13 and 63) qualifies only when it carries a medical nursing schedule. Types
            ' 27 and 17 pass through the empty outer branch directly.
            If TypeOf iスケジュールデータ_基本 Is c月間スケジュール21_短期生活 OrElse _
               TypeOf iスケジュールデータ_基本 Is c月間スケジュール23_短期医療 OrElse _
               TypeOf iスケジュールデータ_基本 Is c月間スケジュール24_予防短期生活 OrElse _
               TypeOf iスケジュールデータ_基本 Is c月間スケジュール26_予防短期医療 OrElse _
                TypeOf iスケジュールデータ_基本 Is c月間スケジュール38_GH短期 OrElse _
                TypeOf iスケジュールデータ_基本 Is c月間スケジュール39_予防GH短期 OrElse _
                TypeOf iスケジュールデータ_基本 Is c月間スケジュール73_小規模多機能 OrElse _
               TypeOf iスケジュールデータ_基本 Is c月間スケジュール75_予防小規模多機能 OrElse _
               TypeOf iスケジュールデータ_基本 Is c月間スケジュール71_夜間訪問介護 OrElse _
            TypeOf iスケジュールデータ_基本 Is c月間スケジュール99_保険外 OrElse _
               TypeOf iスケジュールデータ_基本 Is cNew月間スケジュール22_短期老健 OrElse _
               TypeOf iスケジュールデータ_基本 Is cNew月間スケジュール25_予防短期老健 OrElse _
            TypeOf iスケジュールデータ_基本 Is c月間スケジュール13_訪問看護 AndAlso CType(iスケジュールデータ_基本, c月間スケジュール13_訪問看護)._医療_訪問看護スケジュール IsNot Nothing OrElse _
               TypeOf iスケジュールデータ_基本 Is c月間スケジュール63_予防訪問看護 AndAlso CType(iスケジュールデータ_基本, c月間スケジュール63_予防訪問看護)._医療_訪問看護スケジュール IsNot Nothing OrElse _
               TypeOf iスケジュールデータ_基本 Is c月間スケジュール76_定期巡回随時訪問介護看護 OrElse _
               TypeOf iスケジュールデータ_基本 Is c月間スケジュール77_複合型サービス OrElse _
            TypeOf iスケジュールデータ_基本 Is c月間スケジュール73_小規模多機能 Then

            Else
                Exit Sub
            End If
        End If

        ' Numeric service type code that selects which conversion block below builds the rows.
        Dim wSType = fc.ToInt(iスケジュールデータ_基本.サービス種類, False)


        '画面メモリ上のすべてのリストを更新する必要があるかも。
        Dim wDB月間リスト = m請求計算情報.DB月間プラン_リスト
        ' Rows are replaced, appended and removed in place in this list, so the screen's plan or
        ' actual list changes directly.
        If Is実績 Then wDB月間リスト = m請求計算情報.DB月間実績_リスト

        'サービス種類が複数あった時のループを1回でする
        '福祉用具の期間スケジュール追加／削除用
        Dim w指定更新キー As String = ""

        'データベースから取得したデータ
        For Each wDB月間 In wDB月間リスト
            ' When an existing row already has the schedule's 更新キー, that key is kept so the update
            ' overwrites the row instead of adding one. The first match wins.
            If wDB月間.更新キー = iスケジュールデータ_基本.更新キー Then
                '更新キーが、サービス種類複数ある時（複数データがある時）は、ダメのような気がする
                w指定更新キー = iスケジュールデータ_基本.更新キー
                Exit For
            End If
        Next

        '複数対応
        Dim wDBList As List(Of c月間DB_データ) = Nothing
        Dim w事業所略称 As String = ""
        ' Each type block casts the schedule to its own class, builds its rows from the month's
        ' user key and main key, and expects a first row to exist. When no existing key matched,
        ' that first row's key becomes the target key.
        If 17 = wSType Then
            Dim WSchFukusi As c月間スケジュール17_福祉用具 = TryCast(iスケジュールデータ_基本, c月間スケジュール17_福祉用具)

            wDBList = WSchFukusi.スケジュールから月間DBデータリスト作成(wDB月単位情報.FK_利用者, wDB月単位情報.PK_XXメイン)
            ' wDBList(0) is read directly, so the conversion must return at least one row.
            fc._Assert(wDBList(0) IsNot Nothing, "期間スケジュールなし<必ず存在する必要あり>")

            If "" = w指定更新キー Then
                w指定更新キー = wDBList(0).更新キー
            End If

            Debug.Print("Catch サービス種類：17.福祉用具 更新キー=" & wDBList(0).更新キー)
        End If
        If 67 = wSType Then
            Dim WSchFukusi As c月間スケジュール67_予防福祉用具 = TryCast(iスケジュールデータ_基本, c月間スケジュール67_予防福祉用具)

            wDBList = WSchFukusi.スケジュールから月間DBデータリスト作成(wDB月単位情報.FK_利用者, wDB月単位情報.PK_XXメイン)
            fc._Assert(wDBList(0) IsNot Nothing, "期間スケジュールなし<必ず存在する必要あり>")

            If "" = w指定更新キー Then
                w指定更新キー = wDBList(0).更新キー
            End If

            Debug.Print("Catch サービス種類：67.予防福祉用具 更新キー=" & wDBList(0).更新キー)
        End If
        If 21 = wSType Then
            Dim WSchFukusi As c月間スケジュール21_短期生活 = TryCast(iスケジュールデータ_基本, c月間スケジュール21_短期生活)

            wDBList = WSchFukusi.スケジュールから月間DBデータリスト作成(wDB月単位情報.FK_利用者, wDB月単位情報.PK_XXメイン)
            fc._Assert(wDBList(0) IsNot Nothing, "期間スケジュールなし<必ず存在する必要あり>")

            If "" = w指定更新キー Then
                w指定更新キー = wDBList(0).更新キー
            End If

            Debug.Print("Catch サービス種類：21.短期生活 更新キー=" & wDBList(0).更新キー)
        End If
        If 24 = wSType Then
            Dim WSchFukusi As c月間スケジュール24_予防短期生活 = TryCast(iスケジュールデータ_基本, c月間スケジュール24_予防短期生活)

            wDBList = WSchFukusi.スケジュールから月間DBデータリスト作成(wDB月単位情報.FK_利用者, wDB月単位情報.PK_XXメイン)
            fc._Assert(wDBList(0) IsNot Nothing, "期間スケジュールなし<必ず存在する必要あり>")

            If "" = w指定更新キー Then
                w指定更新キー = wDBList(0).更新キー
            End If

            Debug.Print("Catch サービス種類：24.予防短期生活 更新キー=" & wDBList(0).更新キー)
        End If
        If 22 = wSType Then
            Dim WSchFukusi As cNew月間スケジュール22_短期老健 = TryCast(iスケジュールデータ_基本, cNew月間スケジュール22_短期老健)

            wDBList = WSchFukusi.スケジュールから月間DBデータリスト作成(wDB月単位情報.FK_利用者, wDB月単位情報.PK_XXメイン)
            fc._Assert(wDBList(0) IsNot Nothing, "期間スケジュールなし<必ず存在する必要あり>")

            If "" = w指定更新キー Then
                w指定更新キー = wDBList(0).更新キー
            End If

            Debug.Print("Catch サービス種類：22.短期老健 更新キー=" & wDBList(0).更新キー)
        End If
        If 25 = wSType Then
            Dim WSchFukusi As cNew月間スケジュール25_予防短期老健 = TryCast(iスケジュールデータ_基本, cNew月間スケジュール25_予防短期老健)

            wDBList = WSchFukusi.スケジュールから月間DBデータリスト作成(wDB月単位情報.FK_利用者, wDB月単位情報.PK_XXメイン)
            fc._Assert(wDBList(0) IsNot Nothing, "期間スケジュールなし<必ず存在する必要あり>")

            If "" = w指定更新キー Then
                w指定更新キー = wDBList(0).更新キー
            End If

            Debug.Print("Catch サービス種類：25.予防短期老健 更新キー=" & wDBList(0).更新キー)
        End If
        If 23 = wSType Then
            Dim WSchFukusi As c月間スケジュール23_短期医療 = TryCast(iスケジュールデータ_基本, c月間スケジュール23_短期医療)

            wDBList = WSchFukusi.スケジュールから月間DBデータリスト作成(wDB月単位情報.FK_利用者, wDB月単位情報.PK_XXメイン)
            fc._Assert(wDBList(0) IsNot Nothing, "期間スケジュールなし<必ず存在する必要あり>")

            If "" = w指定更新キー Then
                w指定更新キー = wDBList(0).更新キー
            End If

            Debug.Print("Catch サービス種類：23.短期医療 更新キー=" & wDBList(0).更新キー)
        End If
        If 26 = wSType Then
            Dim WSchFukusi As c月間スケジュール26_予防短期医療 = TryCast(iスケジュールデータ_基本, c月間スケジュール26_予防短期医療)

            wDBList = WSchFukusi.スケジュールから月間DBデータリスト作成(wDB月単位情報.FK_利用者, wDB月単位情報.PK_XXメイン)
            fc._Assert(wDBList(0) IsNot Nothing, "期間スケジュールなし<必ず存在する必要あり>")

            If "" = w指定更新キー Then
                w指定更新キー = wDBList(0).更新キー
            End If

            Debug.Print("Catch サービス種類：26.予防短期医療 更新キー=" & wDBList(0).更新キー)
        End If
        If 27 = wSType Then
            Dim WSchFukusi As c月間スケジュール27_特定施設短期 = TryCast(iスケジュールデータ_基本, c月間スケジュール27_特定施設短期)

            wDBList = WSchFukusi.スケジュールから月間DBデータリスト作成(wDB月単位情報.FK_利用者, wDB月単位情報.PK_XXメイン)
            fc._Assert(wDBList(0) IsNot Nothing, "期間スケジュールなし<必ず存在する必要あり>")

            If "" = w指定更新キー Then
                w指定更新キー = wDBList(0).更新キー
            End If

            Debug.Print("Catch サービス種類：27.特定短期 更新キー=" & wDBList(0).更新キー)
        End If

        If 28 = wSType Then
            Dim WSchFukusi As c月間スケジュール28_地域密着特定施設短期 = TryCast(iスケジュールデータ_基本, c月間スケジュール28_地域密着特定施設短期)

            wDBList = WSchFukusi.スケジュールから月間DBデータリスト作成(wDB月単位情報.FK_利用者, wDB月単位情報.PK_XXメイン)
            fc._Assert(wDBList(0) IsNot Nothing, "期間スケジュールなし<必ず存在する必要あり>")

            If "" = w指定更新キー Then
                w指定更新キー = wDBList(0).更新キー
            End If

            Debug.Print("Catch サービス種類：27.特定短期 更新キー=" & wDBList(0).更新キー)
        End If


        If 38 = wSType Then
            Dim WSchFukusi As c月間スケジュール38_GH短期 = TryCast(iスケジュールデータ_基本, c月間スケジュール38_GH短期)

            wDBList = WSchFukusi.スケジュールから月間DBデータリスト作成(wDB月単位情報.FK_利用者, wDB月単位情報.PK_XXメイン)
            fc._Assert(wDBList(0) IsNot Nothing, "期間スケジュールなし<必ず存在する必要あり>")

            If "" = w指定更新キー Then
                w指定更新キー = wDBList(0).更新キー
            End If

            Debug.Print("Catch サービス種類：38.GH短期 更新キー=" & wDBList(0).更新キー)
        End If

        If 39 = wSType Then
            Dim WSchFukusi As c月間スケジュール39_予防GH短期 = TryCast(iスケジュールデータ_基本, c月間スケジュール39_予防GH短期)

            wDBList = WSchFukusi.スケジュールから月間DBデータリスト作成(wDB月単位情報.FK_利用者, wDB月単位情報.PK_XXメイン)
            fc._Assert(wDBList(0) IsNot Nothing, "期間スケジュールなし<必ず存在する必要あり>")

            If "" = w指定更新キー Then
                w指定更新キー = wDBList(0).更新キー
            End If

            Debug.Print("Catch サービス種類：39.予防GH短期 更新キー=" & wDBList(0).更新キー)
        End If

        If 76 = wSType Then
            Dim WSchFukusi As c月間スケジュール76_定期巡回随時訪問介護看護 = TryCast(iスケジュールデータ_基本, c月間スケジュール76_定期巡回随時訪問介護看護)

            wDBList = WSchFukusi.スケジュールから月間DBデータリスト作成(wDB月単位情報.FK_利用者, wDB月単位情報.PK_XXメイン)
            fc._Assert(wDBList(0) IsNot Nothing, "期間スケジュールなし<必ず存在する必要あり>")

            If "" = w指定更新キー Then
                w指定更新キー = wDBList(0).更新キー
            End If

            Debug.Print("Catch サービス種類：76.定期巡回随時訪問介護看護_更新キー=" & wDBList(0).更新キー)
        End If

        If 77 = wSType Then
            Dim WSchFukusi As c月間スケジュール77_複合型サービス = TryCast(iスケジュールデータ_基本, c月間スケジュール77_複合型サービス)

            wDBList = WSchFukusi.スケジュールから月間DBデータリスト作成(wDB月単位情報.FK_利用者, wDB月単位情報.PK_XXメイン)
            fc._Assert(wDBList(0) IsNot Nothing, "期間スケジュールなし<必ず存在する必要あり>")

            If "" = w指定更新キー Then
                w指定更新キー = wDBList(0).更新キー
            End If

            Debug.Print("Catch サービス種類：77.複合型サービス_更新キー=" & wDBList(0).更新キー)
        End If

        If 73 = wSType Then
            Dim WSchFukusi As c月間スケジュール73_小規模多機能 = TryCast(iスケジュールデータ_基本, c月間スケジュール73_小規模多機能)

            wDBList = WSchFukusi.スケジュールから月間DBデータリスト作成(wDB月単位情報.FK_利用者, wDB月単位情報.PK_XXメイン)
            fc._Assert(wDBList(0) IsNot Nothing, "期間スケジュールなし<必ず存在する必要あり>")

            If "" = w指定更新キー Then
                w指定更新キー = wDBList(0).更新キー
            End If

            Debug.Print("Catch サービス種類：73.小規模多機能 更新キー=" & wDBList(0).更新キー)
        End If

        If 75 = wSType Then
            Dim WSchFukusi As c月間スケジュール75_予防小規模多機能 = TryCast(iスケジュールデータ_基本, c月間スケジュール75_予防小規模多機能)

            wDBList = WSchFukusi.スケジュールから月間DBデータリスト作成(wDB月単位情報.FK_利用者, wDB月単位情報.PK_XXメイン)
            fc._Assert(wDBList(0) IsNot Nothing, "期間スケジュールなし<必ず存在する必要あり>")

            If "" = w指定更新キー Then
                w指定更新キー = wDBList(0).更新キー
            End If

            Debug.Print("Catch サービス種類：75.小規模多機能 更新キー=" & wDBList(0).更新キー)
        End If

        ' Day-split recalculation runs only for types 73, 75, 76 and 77; every other type jumps
        ' past it.
        If 73 = wSType OrElse 75 = wSType Then
        Else
            If 76 = wSType OrElse 77 = wSType Then
            Else
                GoTo JmpLoop
            End If
        End If

        ' The order matters: the month info is set from the closed balloon first, then the day
        ' split is recalculated over the list, and only then are the results written back to the
        ' rows.
        If Run.サービス種類吹き出し_スケジュールデータ.Is日割タイプ Then
            With wDB月単位情報
                'サービス開始～末日とする（c月単位情報に対して実行！！」
                ' → このキーで、c月単位情報が取得できる（関数内）月であるべき。
                .Set月単位情報_吹き出しClosed直後(iスケジュールデータ_基本, wDB月間リスト)

                '未確定時の挙動(未確定  ⇒ループ内で再計算
                If Run.サービス種類吹き出し_スケジュールデータ.Is日割タイプ Then _
                    .Make日割1_3(wSType, m請求計算情報, wDB月間リスト)       'サービスDBデータ再計算
                .Set月単位情報_再設定(wDB月間リスト)                  'サービスDBデータを再び利用者DBへ反映

            End With
        End If

' Night visits, uninsured services and visiting nursing are converted after the label, so they
' never take part in the day-split step.
JmpLoop:

        '夜間訪問の場合
        If 71 = wSType Then

            Dim wDB夜間 As c月間スケジュール71_夜間訪問介護 = _
                TryCast(iスケジュールデータ_基本, c月間スケジュール71_夜間訪問介護)

            ' The night-visit period defaults to the whole billing month, from its first day to
            ' 23:59:59 on its last day.
            wDB夜間.サービス開始_日時 = m請求計算情報.請求年月_月初
            wDB夜間.サービス終了_日時 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.月末(m請求計算情報.請求年月_月初)) & " 23:59:59")
            If wDB夜間.Is夜間訪問_基本_スケジュール Then
                ' With day-split, the start and end day numbers are put on the billing month, and
                ' the end is set to 23:59:59 of that day. For example, a split from the 10th to
                ' the 20th runs from the 10th at midnight to the 20th at 23:59:59.
                If wDB夜間.Is日割タイプ Then
                    wDB夜間.サービス開始_日時 = fc.d日付関係.西暦YMD_Date日指定(m請求計算情報.請求年月_月初, wDB夜間.日割_サービス開始日付)
                    wDB夜間.サービス終了_日時 = CDate(fc.d日付関係.西暦YMD( _
                                                    fc.d日付関係.西暦YMD_Date日指定(m請求計算情報.請求年月_月初, wDB夜間.日割_サービス終了日付)) _
                                                    & " 23:59:59")
                Else
                    ' Without day-split, the 71 split fields are reset to Integer.MinValue, which
                    ' serves as the "not set" value, and the period ends at 請求年月_月末.
                    wDB月単位情報.対象_71_給付単位_日割有無 = False
                    wDB月単位情報.対象_71_給付単位_日割1_開始日 = Integer.MinValue
                    wDB月単位情報.対象_71_給付単位_日割1_終了日 = Integer.MinValue
                    wDB月単位情報.対象_71_給付単位_日割日数 = Integer.MinValue
                    wDB夜間.サービス開始_日時 = m請求計算情報.請求年月_月初
                    wDB夜間.サービス終了_日時 = m請求計算情報.請求年月_月末
                End If
            End If
            ' Rows are built only after the period is fixed, so they carry the adjusted start and
            ' end.
            wDBList = wDB夜間.スケジュールから月間DBデータリスト作成(wDB月単位情報.FK_利用者, wDB月単位情報.PK_XXメイン)
            ' w事業所略称 is given the service code here and is not read later in this method.
            w事業所略称 = wDB夜間.サービスコード
            fc._Assert(wDBList(0) IsNot Nothing, "期間スケジュールなし<必ず存在する必要あり>")

            If "" = w指定更新キー Then
                w指定更新キー = wDBList(0).更新キー
            End If
            Debug.Print("Catch サービス種類：71.夜間訪問＜基本＞ 更新キー=" & wDBList(0).更新キー)
        End If

        '保険外対応
        If 99 = wSType Then
            Dim WSchFukusi As c月間スケジュール99_保険外 = TryCast(iスケジュールデータ_基本, c月間スケジュール99_保険外)

            wDBList = WSchFukusi.スケジュールから月間DBデータリスト作成(wDB月単位情報.FK_利用者, wDB月単位情報.PK_XXメイン)

            fc._Assert(wDBList(0) IsNot Nothing, "期間スケジュールなし<必ず存在する必要あり>")

            If "" = w指定更新キー Then
                w指定更新キー = wDBList(0).更新キー
            End If

            Debug.Print("Catch サービス種類：99.保険外サービス 更新キー=" & wDBList(0).更新キー)
        End If
        ' For visiting nursing, the first row takes its service code and start date from the
        ' medical schedule and ends at 23:59:59 on that same day, making it a one-day row.
        If 63 = wSType Then
            Dim WSchFukusi As c月間スケジュール63_予防訪問看護 = TryCast(iスケジュールデータ_基本, c月間スケジュール63_予防訪問看護)
            If WSchFukusi IsNot Nothing Then
                wDBList = WSchFukusi.スケジュールから月間DBデータリスト作成(wDB月単位情報.FK_利用者, wDB月単位情報.PK_XXメイン)
                wDBList(0)._医療_月間DB_データ = WSchFukusi._医療_訪問看護スケジュール
                wDBList(0).対象_サービスコード = WSchFukusi._医療_訪問看護スケジュール.対象_サービスコード
                wDBList(0).サービス開始日時 = fc.d日付関係.西暦YMD_Date(WSchFukusi._医療_訪問看護スケジュール.サービス開始日時)
                wDBList(0).サービス終了日時 = CDate(fc.d日付関係.西暦YMD(WSchFukusi._医療_訪問看護スケジュール.サービス開始日時) & " 23:59:59")
                If "" = w指定更新キー Then
                    w指定更新キー = wDBList(0).更新キー
                End If
            End If
        End If

        If 13 = wSType Then
            Dim WSchFukusi As c月間スケジュール13_訪問看護 = TryCast(iスケジュールデータ_基本, c月間スケジュール13_訪問看護)
            If WSchFukusi IsNot Nothing Then
                wDBList = WSchFukusi.スケジュールから月間DBデータリスト作成(wDB月単位情報.FK_利用者, wDB月単位情報.PK_XXメイン)
                wDBList(0)._医療_月間DB_データ = WSchFukusi._医療_訪問看護スケジュール
                wDBList(0).対象_サービスコード = WSchFukusi._医療_訪問看護スケジュール.対象_サービスコード
                wDBList(0).サービス開始日時 = fc.d日付関係.西暦YMD_Date(WSchFukusi._医療_訪問看護スケジュール.サービス開始日時)
                wDBList(0).サービス終了日時 = CDate(fc.d日付関係.西暦YMD(WSchFukusi._医療_訪問看護スケジュール.サービス開始日時) & " 23:59:59")
                If "" = w指定更新キー Then
                    w指定更新キー = wDBList(0).更新キー
                End If
            End If
        End If
        '2017/09/27　期間指定を行うタイプのサービス種類の処理をここで追加
        '1日に複数こだわりません
        '種類・開始日時・更新キー（なければ・・・）だけ編集
        Dim wIsUpdate As Boolean = False
        ' Relies on one of the blocks above having set wDBList, since wDBList(0) is read on every
        ' pass.
        For w = 0 To wDB月間リスト.Count - 1

            '2025/01/30　複数処理
            If wDB月間リスト(w).Is夜間訪問_基本 AndAlso wDBList(0).Is夜間訪問_基本 AndAlso _
               wDBList(0).FK_サービス事業所 = wDB月間リスト(w).FK_サービス事業所 Then
                Debug.Print("Found Orginal <71.kihon> Schedule")

                wIsUpdate = True
                wDB月間リスト(w) = wDBList(0)
                Exit For
            End If
            ' An existing night-visit base row with the same office is replaced even when its key
            ' differs. That path does not carry over IsLoad or PK_XX居宅月間.
            If wDB月間リスト(w).更新キー = w指定更新キー Then
                Debug.Print("Found Orginal Schedule")
                '上書きした時に状態を変えない


                Dim wIsLoad As Boolean = wDB月間リスト(w).IsLoad
                ' Load state and the stored monthly primary key are copied from the old row, so
                ' overwriting keeps the row's status and its link to the saved record.
                Dim wXX反映 = wDB月間リスト(w).PK_XX居宅月間
                wDB月間リスト(w) = wDBList(0)
                wDB月間リスト(w).IsLoad = wIsLoad
                wDB月間リスト(w).PK_XX居宅月間 = wXX反映
                ' The key is forced back to the target key so the overlap loop below recognises
                ' this row as itself.
                wDB月間リスト(w).更新キー = w指定更新キー
                wIsUpdate = True
                Exit For
            End If
        Next
        ' With no matching row, the new row is appended as a new schedule.
        If wIsUpdate = False Then
            wDB月間リスト.Add(wDBList(0))
        End If


        ' Overlap deletion runs only when the caller set the one-shot flag before this update.
        If w重複パターンフラグMemory = True Then

            Dim wDateKaisi = CDate(fc.d日付関係.西暦YMD(wDBList(0).サービス開始日時))
            Dim wDateSyuryo = CDate(fc.d日付関係.西暦YMD(wDBList(0).サービス終了日時))

            ' 23.07.14 今回指定したのは開始=終了指定（当日重複）なので、特定施設短期などの初日と最終日オプションを指定しても、重複スケジュールとして認識しない
            If DateDiff(DateInterval.Day, wDateKaisi, wDateSyuryo) <= 1 Then
                If w初日最終日MemoryOption <> False Then
                    ' ☆初日が同じ
                    Return
                End If
            End If
            'ーーーーーーーーーーーーーーーーーーーーーーーーーーーー

            For w = wDB月間リスト.Count - 1 To 0 Step -1

                Dim wDB月間 = wDB月間リスト(w)

                With wDB月間
                    ' The just-written row, equipment rental, night-visit base rows and 7X
                    ' initial-addition rows are never deleted.
                    If w指定更新キー = .更新キー Then
                        '自分自身
                        Continue For
                    End If
                    If .Is福祉用具 Then
                        '削除チェックしない！！
                        Continue For
                    End If

                    '20/09/05 夜間対応は削除しない
                    If .Is夜間訪問_基本 Then
                        Continue For
                    End If

                    '地域密着型訪問介護・初期加算・　区分支給限度基準額外行
                    If .Is地域密着型_7X_初期加算行 Then
                        Continue For
                    End If


                    Dim wDB月間開始日 = CDate(fc.d日付関係.西暦YMD(.サービス開始日時))
                    Dim wDB月間終了日 = CDate(fc.d日付関係.西暦YMD(.サービス終了日時))

                    ' ☆初日が同じ
                    If w初日最終日MemoryOption AndAlso wDB月間開始日 = wDateKaisi Then
                        ' With the option set, a row starting on the new start date is kept. A row
                        ' ending on the new end date is kept as well, so touching stays on those
                        ' days survive.
                        Continue For
                    End If
                    If w初日最終日MemoryOption AndAlso wDB月間終了日 = wDateSyuryo Then
                        Continue For
                    End If
                    'ーーーーーーーーーーーーーーーーーーーーーー
                    If wDateKaisi <= wDB月間開始日 AndAlso wDB月間開始日 <= wDateSyuryo Then
                        '期間外と終日重複はチェックしない
                        '10/25　月末対応　→開始日・終了日そのもの一緒はOKとする、
                    Else
                        ' The same start-or-end-inside test as the overlap check: rows that match
                        ' are removed from the list, all other rows stay.
                        If (wDateKaisi <= wDB月間終了日 AndAlso wDB月間終了日 <= wDateSyuryo) = False Then
                            Continue For
                        End If
                    End If
                    '☆期間内にかかるスケジュールを削除する

                    wDB月間リスト.Remove(wDB月間)
                End With
            Next
        End If

    End Sub

End Class
