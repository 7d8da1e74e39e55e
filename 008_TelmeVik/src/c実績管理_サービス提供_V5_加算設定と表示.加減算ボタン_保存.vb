' Drives the add-on (加減算) settings grid, with each column bound to one c加減算_項目 whose スケジュール_プロパティ名
' names the c月間DB_データ property it edits. A click is first vetoed or allowed by f_is加算設定_可能, then
' the chosen value is written into the row's monthly schedule by reflection. For service types 13
' and 76 the written value also sets the nurse qualification, and on page 1 the regular and
' assistant nurse service codes are swapped on every matching row. Double-click sets the rehab
' start date, a bulk button applies one value to all rows, and InvokeSaveData writes every flagged
' row under a DB lock, then runs billing. Edits only set Is更新あり, Is月単位情報_更新あり and IsUpdate, and
' those flags are cleared only after a save fully succeeds.
Partial Public Class c実績管理_サービス提供_V5_加算設定と表示
    Inherits c一覧表示_基本クラス


    ''' <summary>
    ''' Runs before a combo change is accepted: isCancel is set to the inverse of f_is加算設定_可能 for
    ''' this row and column, so a rejected value never reaches the Click handler's update.
    ''' </summary>
    Private Sub クライアントForm_加減算ボタンClicking(ByVal comboButton As MyComboButton,
                                                      ByRef isCancel As Boolean, ByVal 行絶対位置Index As Integer, ByVal カラムIndex As Integer, クリック中の値 As cComboData)

        '加算設定の変更ができないパターンを、設定不可能にする  2013-08-06 

        Dim accept As Boolean

        ' The column list depends on the currently selected service type, so カラムIndex is only
        ' meaningful against the list fetched for that same type.
        Dim 加減算_項目List As c加減算_項目() = f_get加減算_項目List(f_get選択中_サービス種類())
        If 加減算_項目List.Length <= カラムIndex Then
            fc._Assert(False, "列情報の範囲外 列=" & カラムIndex _
            & " 加減算_項目List=" & 加減算_項目List.Length)
        End If

        Dim クリックの中の値 = ""
        ' With no current value, an empty key is passed to the check instead of Nothing.
        If クリック中の値 IsNot Nothing Then クリックの中の値 = クリック中の値.内部キー

        ' Nothing is passed as the message argument because this path shows no rejection reason.
        accept = Me.f_is加算設定_可能(Me.表示データリスト(行絶対位置Index), 加減算_項目List(カラムIndex), Nothing, クリックの中の値)
        '_isCancelをセットする
        isCancel = Not accept

    End Sub


    ''' <summary>
    ''' Applies a value the user picked in a grid cell: it writes the value to the schedule, updates
    ''' the dirty flags, handles the nurse qualification for services 13 and 76, then redraws and
    ''' recounts.
    ''' </summary>
    Private Sub クライアントForm_加減算ボタンClick(ByVal sender As MyComboButton,
                                               ByVal データ絶対位置_Index As Integer,
                                               ByVal cd As cComboData,
                                               ByVal カラムIndex As Integer,
                                               ByVal 選択MyComboButton As MyComboButton)

        Dim 確認_IsFound As Boolean


        '確認のうえ
        確認_IsFound = Me.mIs短期集中リハ加算_三ヶ月以内を強制で選択する
        ' The flag is read and cleared before it is acted on, so it affects only this one click;
        ' when it was set, the last item is selected and nothing is written.
        mIs短期集中リハ加算_三ヶ月以内を強制で選択する = False

        If 確認_IsFound Then
            選択MyComboButton.SelectedIndex = 選択MyComboButton.Items.Count - 1
            Exit Sub
        End If


        If Me.表示データリスト.Count <= データ絶対位置_Index Then
            fc._Assert(False, "リストの範囲外 絶対位置=" & データ絶対位置_Index _
            & " 表示データリスト=" & Me.表示データリスト.Count)
        End If

        Dim 加減算_項目List As c加減算_項目() = f_get加減算_項目List(f_get選択中_サービス種類())
        If 加減算_項目List.Length <= カラムIndex Then
            fc._Assert(False, "列情報の範囲外 列=" & カラムIndex _
            & " 加減算_項目List=" & 加減算_項目List.Length)
        End If

        Dim w月間 As c月間DB_データ = Me.表示データリスト(データ絶対位置_Index).月間スケジュール
        If w月間 Is Nothing Then
            fc._Assert(False, "スケジュールがNothing 位置=" & データ絶対位置_Index)
        End If

        ' With no selection the cell is treated as cleared, with the same value the bulk clear
        ' uses.
        Dim セット値 As String = "1.なし"
        If 選択MyComboButton.SelectedItem IsNot Nothing Then
            セット値 = 選択MyComboButton.SelectedItem.内部キー
        End If


        '===================
        '
        '更新処理
        '
        Dim s As String
        ' The column's property name selects which schedule field receives the string; the
        ' service-code name is captured first so any change caused by the assignment can be
        ' detected.
        Dim pi As Reflection.PropertyInfo = w月間.GetType().GetProperty(加減算_項目List(カラムIndex).スケジュール_プロパティ名)
        s = w月間.対象_サービスコード名称
        pi.SetValue(w月間, セット値, Nothing)
        ' A changed service-code name means the service itself changed, so staff and travel-cost
        ' data tied to it are cleared.
        If s <> w月間.対象_サービスコード名称 Then
            Call s_resetヘルパー情報(w月間)
        End If

        ' Both flags are needed: the row flag makes InvokeSaveData include this schedule's key,
        ' and IsUpdate marks the form as unsaved.
        Me.表示データリスト(データ絶対位置_Index).Is更新あり = True
        Me.IsUpdate = True

        '一行分編集
        Dim one一行分編集データ As c一覧ComboData = Nothing
        ' The row's display data is built here and reused below, both for a single-row update and
        ' as the holder refilled for each row.
        Call s_make一行編集データ(one一行分編集データ, Me.表示データリスト(データ絶対位置_Index))


        Dim is定看チェック対応 As Boolean = False  '【定看】対応に関する処理が行われるか

        If 1 = PageNo OrElse 0 = PageNo Then

            ' Service 13 counts only with a nonzero 対象_13_サービス種別; its qualification lives in
            ' column 0, while service 76 uses column 1. A value whose ToInt is 2 means assistant
            ' nurse ("01.准看護師"); any other value means regular nurse.
            If 13 = w月間.Intサービス種類 AndAlso 0 <> ToInt(w月間.対象_13_サービス種別) Then

                If 0 = カラムIndex Then 'サービス種類がマッチし、『身体』サービス列のとき
                    is定看チェック対応 = True
                    w月間.対象_13_資格者区分 = "00.正看護師"
                    If 2 = ToInt(セット値) Then
                        w月間.対象_13_資格者区分 = "01.准看護師"
                    End If
                End If

            ElseIf 76 = w月間.Intサービス種類 Then  '定期巡回

                If 1 = カラムIndex Then  'サービス種類がマッチし、『定期巡回』サービス列のとき
                    is定看チェック対応 = True
                    w月間.対象_76_訪問介護看護_資格者区分 = "00.正看護師"
                    If 2 = ToInt(セット値) Then
                        w月間.対象_76_訪問介護看護_資格者区分 = "01.准看護師"
                    End If
                End If
            End If
        End If


        ' The cross-row swap runs only on page 1; on page 0 the qualification above is still set,
        ' but only the edited row is redrawn.
        If 1 = PageNo AndAlso True = is定看チェック対応 Then

            '准看を選択する行があるか
            Dim i_行Indexは准看を選択する As Boolean

            '定看←→准看の入れ替えを実行する
            Dim sv_録済_サービスコード As String

            ' First pass: find whether any matching row is assistant-nurse; one hit settles it, so
            ' the loop exits early.
            Dim fr = New cFor(Of c一覧表示_データクラス)(Me.表示データリスト, cFor(Of c一覧表示_データクラス).en処理順.先頭から)
            i_行Indexは准看を選択する = False
            For Each w As c一覧表示_データクラス In fr

                If w Is Nothing Then Continue For

                ' Same row test as above, applied to every row whatever the clicked column:
                ' service 13 with a nonzero 種別, or any service 76.
                Dim b13 As Boolean = If(13 <> w.月間スケジュール.Intサービス種類 OrElse 0 = ToInt(w.月間スケジュール.対象_13_サービス種別), False, True)
                Dim b76 As Boolean = If(76 <> w.月間スケジュール.Intサービス種類, False, True)
                If b13 OrElse b76 Then
                    ' For the row being edited, the new value is used, because its schedule may
                    ' not reflect the new choice yet. Other rows are judged by the stored
                    ' 資格者区分 field of their own service type.
                    If fr._pInt処理中Index = データ絶対位置_Index Then
                        '今これから選択した行
                        If 0 < InStr(セット値, "准看") Then
                            i_行Indexは准看を選択する = True
                            Exit For
                        End If
                    Else
                        ' A stored qualification of "01.准看護師" gives ToInt 1 and marks the row as
                        ' assistant nurse.
                        If 1 = ToInt(If(b76, w.月間スケジュール.対象_76_訪問介護看護_資格者区分, w.月間スケジュール.対象_13_資格者区分)) Then
                            i_行Indexは准看を選択する = True
                            Exit For
                        End If
                    End If
                End If
            Next

            ' Second pass: every matching row's code is moved to the assistant or regular variant
            ' chosen by the first pass, so all such rows agree. Rows whose code changes get the
            ' new code, a new name and a dirty flag, and every matching row is redrawn.
            Dim fr2 = New cFor(Of c一覧表示_データクラス)(Me.表示データリスト, cFor(Of c一覧表示_データクラス).en処理順.先頭から)
            For Each w As c一覧表示_データクラス In fr2

                If w Is Nothing Then Continue For

                Dim b13 As Boolean = If(13 <> w.月間スケジュール.Intサービス種類 OrElse 0 = ToInt(w.月間スケジュール.対象_13_サービス種別), False, True)
                Dim b76 As Boolean = If(76 <> w.月間スケジュール.Intサービス種類, False, True)
                If b13 OrElse b76 Then
                    '准看・定看      　更新
                    sv_録済_サービスコード = w.月間スケジュール.対象_サービスコード

                    Dim c_DummyC As String = ""
                    Dim i_StandardTanniSu As Integer = 0

                    ' Example for type 76: "1211" becomes "1213" when the flag is True, and "1213"
                    ' returns to "1211" when it is False.
                    sv_録済_サービスコード = f_convert正看護師or准看護師コード_定期巡回がらみのサービス(w.月間スケジュール.Intサービス種類, sv_録済_サービスコード, i_行Indexは准看を選択する)

                    '名称等
                    Call Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(w月間.サービス開始日時,
                    w.月間スケジュール.Intサービス種類 & sv_録済_サービスコード, c_DummyC, i_StandardTanniSu)

                    ' Only a real code change rewrites the fields and dirties the row, so
                    ' untouched rows are not saved needlessly.
                    If sv_録済_サービスコード <> w.月間スケジュール.対象_サービスコード Then
                        w.月間スケジュール.対象_サービスコード = sv_録済_サービスコード
                        w.月間スケジュール.対象_サービスコード名称 = c_DummyC
                        Me.表示データリスト(fr2._pInt処理中Index).Is更新あり = True
                    End If
                    '一行分編集
                    Call s_make一行編集データ(one一行分編集データ, Me.表示データリスト(fr2._pInt処理中Index))

                    ' fr2's current index is the row's absolute position, the same index space
                    ' ListUpd receives on the single-row path.
                    Me.クライアントForm.My一覧SelectList_加減算設定_MyComboButton1.My一覧SelectList1.ListUpd(one一行分編集データ, fr2._pInt処理中Index)

                End If
            Next
        Else

            '単一行更新時 
            Me.クライアントForm.My一覧SelectList_加減算設定_MyComboButton1.My一覧SelectList1.ListUpd(one一行分編集データ, データ絶対位置_Index)

        End If
        ' The grid is refreshed once after all row updates, then the per-column totals are
        ' recomputed.
        Me.クライアントForm.My一覧SelectList_加減算設定_MyComboButton1.Refresh()

        Call s_show件数_合計_列ごと()

    End Sub

    ''' <summary>
    ''' Maps a code to its regular-nurse or assistant-nurse partner using a flat array of (regular,
    ''' assistant) pairs; type 76 uses its own table. Codes found in neither position are returned
    ''' unchanged.
    ''' </summary>
    Private Function f_convert正看護師or准看護師コード_定期巡回がらみのサービス( _
                                   intサービス種類 As Integer, _
                                   i既存のコード As String, _
                                   i准看護師にするならTrue As Boolean) As String


        Dim 定期巡回がらみのサービスと資格者対応表() As String
        '==================================
        '　定看コード, 准看コード の組で並べる

        Dim arr1() As String = {"3111", "3113", _
                     "3115", "3117", _
                     "3112", "3114", _
                     "3116", "3118"
                    }

        定期巡回がらみのサービスと資格者対応表 = arr1  '3111 3113

        If 76 = intサービス種類 Then

            Dim arrSrvc76() As String = {"1211", "1213", _
                               "1221", "1223", _
                               "1231", "1233", _
                               "1241", "1243", _
                               "1251", "1253", _
                               "1212", "1214", _
                               "1222", "1224", _
                               "1232", "1234", _
                               "1242", "1244", _
                               "1252", "1254"
                               }

            定期巡回がらみのサービスと資格者対応表 = arrSrvc76
        End If

        Dim i_ As Integer

        ' Step 2 visits the regular-nurse code of each pair. The loop does not stop after a swap,
        ' but each code appears only once in a table, so a swapped code cannot match again.
        For i_ = 0 To 定期巡回がらみのサービスと資格者対応表.Length - 1 Step 2

            If i既存のコード = 定期巡回がらみのサービスと資格者対応表(i_) Then
                '定看コードと一致する場合
                If True = i准看護師にするならTrue Then
                    i既存のコード = 定期巡回がらみのサービスと資格者対応表(i_ + 1)
                End If

            ElseIf i既存のコード = 定期巡回がらみのサービスと資格者対応表(i_ + 1) Then
                '准看コードと一致する場合
                If True = i准看護師にするならTrue Then
                Else
                    i既存のコード = 定期巡回がらみのサービスと資格者対応表(i_)
                End If
            End If

        Next

        Return i既存のコード
    End Function


    ''' <summary>
    ''' Clears the four staff IDs and both travel costs, but only for service types 11 and 61; other
    ''' types keep theirs.
    ''' </summary>
    Private Sub s_resetヘルパー情報(ByVal w月間スケジュール As c月間DB_データ)

        With w月間スケジュール
            If 11 <> .Intサービス種類 AndAlso 61 <> .Intサービス種類 Then Exit Sub
            .担当者_ID1 = ""
            .担当者_ID2 = ""
            .担当者_ID3 = ""
            .担当者_ID4 = ""
            .HA_交通費 = 0
            .HA_ヘルパー２id_交通費 = 0
        End With
    End Sub





    ''' <summary>
    ''' On pages 0 and 3, clicking a row makes that row's user the shared selected user, clearing
    ''' the user list's own selection first; rows with an empty user key are ignored.
    ''' </summary>
    Private Sub クライアントForm_行Click(ByVal Index As Integer, ByRef obj As c一覧ComboData)


        '実績(月間)と計画(1年間)の 利用者選択リストを同期する

        If PageNo = 0 OrElse PageNo = 3 Then
            If Me.表示データリスト.Count > 0 AndAlso "" <> Me.表示データリスト(Index).利用者キャッシュデータ.PK_Key Then

                m利用者リスト.UnSelectRiyosyaList()
                mFirstCare_共通情報.Selected利用者Key = Me.表示データリスト(Index).利用者キャッシュデータ.PK_Key
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the rehab start-date dialog for service types 14, 64 and 16; it shows a message for
    ''' type 66 and does nothing for other types or on pages 2 and 3.
    ''' </summary>
    Private Sub クライアントForm_行DoubleClickによるリハビリ起算日設定(ByVal Index As Integer, ByRef obj As c一覧ComboData)


        If PageNo = 2 OrElse PageNo = 3 Then
            Exit Sub
        End If

        Dim w月間 As c月間DB_データ = Me.表示データリスト(Index).月間スケジュール
        Dim w月単位情報 As c請求_月単位情報 = Me.表示データリスト(Index).月単位情報

        If 66 = w月間.Intサービス種類 Then '予防
            MsgBox("予防の利用者には" & mConstリハビリ起算日_名 & "の設定は不要です。")
            Exit Sub
        End If


        ' The grid addresses rows relative to its first visible row, so the absolute data index is
        ' converted here for _SelectComboButton.
        Dim rowidx As Integer = Index - Me.クライアントForm.My一覧SelectList_加減算設定_MyComboButton1.My一覧SelectList1._My行頭Index

        If 14 = w月間.Intサービス種類 OrElse 64 = w月間.Intサービス種類 OrElse 16 = w月間.Intサービス種類 Then

            Dim dlg一括設定 As New dlg一括設定_リハビリ起算日

            With dlg一括設定
                .サービス種類 = w月間.Intサービス種類
                .現在の加算値 = w月間.対象_16_短期集中リハ
                ' The type 16 fields are loaded first and then replaced for types 14 and 64, which
                ' keep the date and value in their own fields.
                .リハビリ起算日 = w月単位情報.対象_16_退院日  '一旦初期設定

                If 16 <> .サービス種類 Then
                    .リハビリ起算日 = IIf(14 = w月間.Intサービス種類, w月単位情報.対象_14_退院日, w月単位情報.対象_64_退院日)
                    .現在の加算値 = IIf(14 = w月間.Intサービス種類, w月間.対象_14_短期集中, w月間.対象_64_集中リハビリ)
                End If

                '同じ事業所・同じサービス種類の月間スケジュールを集める
                Dim listT_実績_居宅_月間 As New List(Of c月間DB_データ)

                ' On page 0 the same-office, same-type schedules come from the DB under the same
                ' 実績 main key, with single quotes doubled for the SQL literal; the in-memory copy
                ' replaces this row's DB copy so unsaved edits count.
                If 0 = PageNo Then

                    For Each kk0 As cAdo In New SelectAll("T_実績管理_居宅_月間", _
                                                      String.Format("[FK_実績_メイン] ='{0}'", _
                                                                    Replace(w月間.FK_XXメイン, "'", "''")),
                                            "", AdoObj_Seq)

                        Dim w As New c月間DB_データ
                        w.LoadData_Ado(kk0, en.プランまたは実績.実績)
                        If w.FK_サービス事業所 <> w月間.FK_サービス事業所 OrElse w.Intサービス種類 <> w月間.Intサービス種類 Then

                        Else
                            If w.更新キー = w月間.更新キー Then
                                listT_実績_居宅_月間.Add(w月間)
                            Else
                                listT_実績_居宅_月間.Add(w)
                            End If
                        End If
                    Next
                Else

                    ' Other pages collect from the displayed list by service type only, with no
                    ' office filter.
                    For Each tt As c一覧表示_データクラス In Me.表示データリスト
                        If tt.月間スケジュール IsNot Nothing AndAlso tt.月間スケジュール.Intサービス種類 = w月間.Intサービス種類 Then
                            listT_実績_居宅_月間.Add(tt.月間スケジュール)
                        End If
                    Next

                End If


                .リハビリ起算日_名称 = mConstリハビリ起算日_名

                ' Lower bounds start at a far-future sentinel and upper bounds at Nothing so
                ' qualifying dates can narrow them; if no schedule qualifies, these starting
                ' values reach the dialog unchanged.
                .リハビリ起算日_一ヶ月の月内下限 = #12/31/2099#
                .リハビリ起算日_一ヶ月の月内上限 = Nothing
                .リハビリ起算日_三ヶ月の月内下限 = #12/31/2099#
                .リハビリ起算日_三ヶ月の月内上限 = Nothing


                For Each w12の計算単位 As c月間DB_データ In listT_実績_居宅_月間
                    Dim 短期または複合 As String = w12の計算単位.対象_16_短期集中リハ

                    If 16 <> w12の計算単位.Intサービス種類 Then
                        短期または複合 = IIf(14 = w12の計算単位.Intサービス種類, w12の計算単位.対象_14_短期集中, w12の計算単位.対象_64_集中リハビリ)
                    End If

                    ' Only add-on values whose ToInt is at least 2 count. Type 64, or a value of
                    ' 3, feeds the three-month range and anything else the one-month range; e.g.
                    ' type 14 with value 2 widens only the one-month bounds.
                    If 2 <= ToInt(短期または複合) Then

                        If (64 = w12の計算単位.Intサービス種類) OrElse (3 = ToInt(短期または複合)) Then
                            If .リハビリ起算日_三ヶ月の月内下限 > w12の計算単位.サービス開始日時 Then
                                .リハビリ起算日_三ヶ月の月内下限 = fc.d日付関係.西暦YMD_Date(w12の計算単位.サービス開始日時)
                            End If
                            If .リハビリ起算日_三ヶ月の月内上限 < w12の計算単位.サービス開始日時 Then
                                .リハビリ起算日_三ヶ月の月内上限 = fc.d日付関係.西暦YMD_Date(w12の計算単位.サービス開始日時)
                            End If
                        Else
                            If .リハビリ起算日_一ヶ月の月内下限 > w12の計算単位.サービス開始日時 Then
                                .リハビリ起算日_一ヶ月の月内下限 = fc.d日付関係.西暦YMD_Date(w12の計算単位.サービス開始日時)
                            End If
                            If .リハビリ起算日_一ヶ月の月内上限 < w12の計算単位.サービス開始日時 Then
                                .リハビリ起算日_一ヶ月の月内上限 = fc.d日付関係.西暦YMD_Date(w12の計算単位.サービス開始日時)
                            End If
                        End If
                    End If
                Next

                ' Cancel leaves the schedule and month-unit data untouched.
                If .ShowDialog(Me.クライアントForm) = System.Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If

                If 16 = w月間.Intサービス種類 Then
                    w月単位情報.対象_16_退院日 = .リハビリ起算日

                ElseIf 14 = w月間.Intサービス種類 Then
                    w月単位情報.対象_14_退院日 = .リハビリ起算日
                ElseIf 64 = w月間.Intサービス種類 Then
                    w月単位情報.対象_64_退院日 = .リハビリ起算日
                End If

                ' The month-unit record has its own dirty flag, so saving writes it through
                ' m更新キーList_月単位情報 even when no schedule changed.
                Me.表示データリスト(Index).Is月単位情報_更新あり = True
                Me.IsUpdate = True


                '更新処理ができてから
                Dim ToolTip文字列 As String = Me.f_makeツールチップ文字列(Me.表示データリスト(Index))
                ' After the date changes, every short-term-rehab column except the dementia one is
                ' reselected with the value read back from the schedule and a rebuilt tooltip,
                ' which keeps cell and tooltip in step.
                Dim g As New cFor(Of c加減算_項目)(Me.f_get加減算_項目List(Me.f_get選択中_サービス種類()), cFor(Of c加減算_項目).en処理順.先頭から)
                For Each 加算ValueLists As c加減算_項目 In g
                    If 0 < InStr(加算ValueLists.スケジュール_プロパティ名, "短期集中") AndAlso 0 = InStr(加算ValueLists.スケジュール_プロパティ名, "認知症") Then
                        '短期集中を含み、認知症を含まないもの
                        Dim ww月間 As c月間DB_データ = Me.表示データリスト(Index).月間スケジュール
                        Dim pi As Reflection.PropertyInfo = ww月間.GetType().GetProperty(加算ValueLists.スケジュール_プロパティ名)
                        Dim sv As String = pi.GetValue(ww月間, Nothing)
                        Me.クライアントForm.My一覧SelectList_加減算設定_MyComboButton1._SelectComboButton(rowidx, _
                        g._pInt処理中Index, sv, ToolTip文字列, False)
                    End If
                Next

            End With

        End If

    End Sub
    ''' <summary>
    ''' Applies one add-on value, or clears it, on every displayed row for the column whose bulk
    ''' button was pressed; buttons match columns by position in m一括Button. Rows the check rejects
    ''' are collected and reported afterwards.
    ''' </summary>
    Private Sub クライアントForm_btn一括設定または解除Click(ByVal sender As Object, ByVal e As System.EventArgs)


        If Me.表示データリスト Is Nothing OrElse 0 = Me.表示データリスト.Count Then
            MsgBox("対象の利用者が存在しません。")
            Exit Sub
        End If


        '一括設定 
        Dim m As New cFor(Of Button)(Me.m一括Button, cFor(Of Button).en処理順.先頭から)
        For Each bt As Button In m

            If sender.Equals(bt) Then

                '一括設定が指定されたとき

                Dim 加減算_項目List As c加減算_項目() = Me.f_get加減算_項目List(Me.f_get選択中_サービス種類())
                Dim 加減算_項目 As c加減算_項目 = 加減算_項目List(m._pInt処理中Index)

                '確認メッセージ
                Dim sMsg As String
                ' The prompt names the column and the button text. On set, columns limited to one
                ' side say so; on clear, the emergency column for type 11 warns that some
                ' schedules stay set.
                sMsg = "「" & 加減算_項目.見出し列名 & "」の " & CType(sender, Control).Text & " を行いますか？"
                If Me.クライアントForm.radio一括設定.Checked Then
                    If 0 = 加減算_項目.サービス種類_居宅 Then
                        sMsg &= vbCr & vbCr & "　※ 【予防】の利用者のみ対象となります。"
                    ElseIf 0 = 加減算_項目.サービス種類_予防 Then
                        sMsg &= vbCr & vbCr & "　※ 【居宅】の利用者のみ対象となります。"
                    End If
                Else
                    If 11 = 加減算_項目.サービス種類_居宅 AndAlso 0 < InStr(加減算_項目.見出し列名, "緊急") Then
                        sMsg &= vbCr & "　※ 「身体０」に続く「生活援助」のスケジュールは解除できません。"
                    End If
                End If
                If MsgBox(sMsg, MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                End If

                Dim セット値 As String
                '解除の場合はなし
                セット値 = "1.なし"
                ' Clearing always writes "1.なし". Setting with at most two choices writes the
                ' second entry without asking, and otherwise a dialog picks the value; cancelling
                ' it aborts before any row changes.
                If Me.クライアントForm.radio一括設定.Checked Then

                    If (Me.クライアントForm.radio一括設定.Checked AndAlso _
                        2 >= 加減算_項目List(m._pInt処理中Index).選択値List.Length) Then
                        セット値 = 加減算_項目List(m._pInt処理中Index).選択値List(1)

                    Else

                        Dim dlg一括設定 As New dlg一括設定_値選択
                        With dlg一括設定
                            .参照_加減算_値List = 加減算_項目List(m._pInt処理中Index).選択値List
                            If .ShowDialog(Me.クライアントForm) = System.Windows.Forms.DialogResult.Cancel Then
                                Exit Sub
                            End If
                            セット値 = .決定_値 '選択された値
                        End With

                    End If

                End If

                Dim 編集不可の名前一覧 As New List(Of String)
                Dim fr As New cFor(Of c一覧表示_データクラス)(Me.表示データリスト, cFor(Of c一覧表示_データクラス).en処理順.先頭から)
                For Each w As c一覧表示_データクラス In fr
                    Dim w月間 As c月間DB_データ = w.月間スケジュール
                    ' sMsg is passed to the check, and whatever it holds afterwards is recorded as
                    ' the reason when the row is rejected.
                    If Me.f_is加算設定_可能(w, _
                            加減算_項目List(m._pInt処理中Index), _
                            sMsg, セット値) Then
                        '設定できる


                        If 0 < InStr(加減算_項目List(m._pInt処理中Index).見出し列名, "短期集中") _
                        AndAlso 0 = InStr(加減算_項目List(m._pInt処理中Index).見出し列名, "認知症") Then

                            ' The check may raise the force flag for short-term rehab; if so the
                            ' value becomes the column's last choice, and the flag is cleared for
                            ' the next row.
                            If Me.mIs短期集中リハ加算_三ヶ月以内を強制で選択する Then
                                セット値 = 加減算_項目List(m._pInt処理中Index).選択値List(加減算_項目List(m._pInt処理中Index).選択値List.Length - 1)
                            End If
                            Me.mIs短期集中リハ加算_三ヶ月以内を強制で選択する = False

                        End If

                        '更新処理
                        Dim s As String
                        Dim pi As Reflection.PropertyInfo = w月間.GetType().GetProperty(加減算_項目List(m._pInt処理中Index).スケジュール_プロパティ名)
                        s = w月間.対象_サービスコード名称
                        pi.SetValue(w月間, セット値, Nothing)
                        If s <> w月間.対象_サービスコード名称 Then
                            Call s_resetヘルパー情報(w月間)
                        End If

                        w.Is更新あり = True
                        Me.IsUpdate = True

                        '一行分編集
                        Dim one一行分編集データ As c一覧ComboData = Nothing
                        Call s_make一行編集データ(one一行分編集データ, w)

                        Me.クライアントForm.My一覧SelectList_加減算設定_MyComboButton1.My一覧SelectList1.ListUpd(one一行分編集データ, fr._pInt処理中Index)
                        Me.クライアントForm.My一覧SelectList_加減算設定_MyComboButton1.Refresh()

                    Else
                        '設定できない
                        '変更NGリスト一覧に登録する
                        編集不可の名前一覧.Add(sMsg)
                    End If

                    ' Totals are recomputed after every row, rejected rows included.
                    Call s_show件数_合計_列ごと()
                Next

                ' Up to 10 reasons are listed; e.g. 13 rejections show 10 lines and "... 他 3 件".
                If 0 < 編集不可の名前一覧.Count Then

                    Dim 警告件数 As Integer = 10 'NG一覧リスト

                    sMsg = ""
                    For idx As Integer = 0 To Math.Min(警告件数, 編集不可の名前一覧.Count) - 1
                        If "" <> sMsg Then sMsg &= vbCr
                        sMsg = sMsg & "　・" & 編集不可の名前一覧(idx)
                    Next
                    If 警告件数 < 編集不可の名前一覧.Count Then
                        sMsg = sMsg & vbCr & vbCr & "　　　... 他 " & (編集不可の名前一覧.Count - 警告件数) & " 件"
                    End If


                    ' The message calls the rows users on page 0 and dates on other pages.
                    MsgBox("「" & 加減算_項目List(m._pInt処理中Index).見出し列名 _
                        & "」で一部の<" & CStr(IIf(0 = PageNo, "利用者", "日付")) & ">に設定できませんでした。" & vbCr & vbCr & sMsg)
                End If

            End If
        Next


    End Sub

    ''' <summary>
    ''' The key lists are rebuilt on each call from every row in m全利用者_一覧リスト, not just the displayed
    ''' rows, so a filtered-out edited row is still saved.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean

        Me.mFK_利用者List = New cSqlString()
        Me.m更新キーList = New cSqlString()
        Me.m更新キーList_月単位情報 = New cSqlString()

        For Each w As c一覧表示_データクラス In Me.m全利用者_一覧リスト
            If w.Is更新あり Then
                '月間
                Me.m更新キーList.Add(w.月間スケジュール.更新キー, "'", ",", "")
                Me.mFK_利用者List.Add(w.利用者キャッシュデータ.PK_Key, True, "'", ",", "")
            End If
            If w.Is月単位情報_更新あり Then
                '月単位情報
                Me.m更新キーList_月単位情報.Add(w.月単位情報.更新キー, "'", ",", "")
            End If
        Next


        Dim 保存結果 As Boolean = True
        If Not Me.m更新キーList.IsEmpty OrElse _
           Not Me.m更新キーList_月単位情報.IsEmpty Then

            ' The schedule and month-unit write runs inside the locked update; billing runs only
            ' when it succeeds. Dirty flags and IsUpdate are cleared only when both steps succeed,
            ' so a failed save keeps its edits for a retry.
            Dim b As Boolean = fc.AdoObj_Upd.LockありのDB更新(New cAdo.updateProc(AddressOf f_db月単位と月間スケジュール更新))

            If True = b Then
                '請求計算
                b = f_db請求計算()
                If True = b Then
                    For Each w As c一覧表示_データクラス In Me.m全利用者_一覧リスト
                        w.Is更新あり = False
                        w.Is月単位情報_更新あり = False
                    Next

                    Me.IsUpdate = False
                End If
            End If
            保存結果 = b
        End If


        ' The save outcome is returned; with nothing flagged, True is returned.
        Return 保存結果
    End Function


End Class
