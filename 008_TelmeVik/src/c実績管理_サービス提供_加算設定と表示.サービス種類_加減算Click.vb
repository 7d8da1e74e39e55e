' Manages the service-type buttons and the per-column addition/reduction (加減算) settings of a
' results list laid out by user and date. Clicking a service-type button first runs
' カテゴリ別共通リスト_Clicking, which may cancel the click. The click then marks one button selected,
' stores its service code in mFirstCare_共通情報 and rebuilds the combos, list, date field and event
' panel. The combo handler rejects a key already chosen elsewhere, then records it by column and
' by absolute position. The caption and popup handlers turn keys such as "対象_14_短期集中,3" into cell
' captions and menu items. mIsIgnoreEvent lets code set control values without these handlers
' reacting.
Option Strict On

Imports System.Data.SqlClient
Imports TelmeVik.MainModule

Partial Public Class c実績管理_サービス提供_加算設定と表示
    Inherits c一覧表示_基本クラス


    ''' <summary>
    ''' Reselecting the already selected button is cancelled, so it does nothing. Otherwise the
    ''' screen-change flag is raised only for the duration of カテゴリ別共通リスト_Clicking, and is cleared
    ''' whether or not that call cancels.
    ''' </summary>
    Private Sub クライアントForm_btnサービス種類Clicking(ByVal sender As MyButton, ByRef isCancel As Boolean)

        If sender._MyIs選択状態 = True Then
            isCancel = True
        Else
            mIs画面遷移または対象年月変更 = True
            Me.カテゴリ別共通リスト_Clicking(isCancel)
            mIs画面遷移または対象年月変更 = False
            If isCancel = True Then Exit Sub

            ' If the common routine left the sender selected, the Click logic runs here in forced
            ' mode and the normal click is cancelled. In forced mode no button matches the sender
            ' test, so every selected button, the sender included, is deselected.
            ' Selected加減算設定_サービス種類 is left as it was, and the list is rebuilt unless events are
            ' ignored.
            If sender._MyIs選択状態 = True Then
                mIs強制クリックモード = True
                クライアントForm_btnサービス種類Click(sender, Nothing)
                mIs強制クリックモード = False
                isCancel = True
            End If
        End If
    End Sub

    Private Sub クライアントForm_btnサービス種類Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim r As Integer = 0
        Dim b As MyButton
        ' mサービス種類ボタンList and m居宅_サービスList are parallel by index. For example, if the sender is
        ' button 2 and m居宅_サービスList(2) is 14, the shared selection becomes "14". Only buttons
        ' whose state actually changes are refreshed.
        For r = 0 To mサービス種類ボタンList.Length - 1
            b = mサービス種類ボタンList(r)
            If sender.Equals(b) AndAlso mIs強制クリックモード = False Then
                b._MyIs選択状態 = True
                b.Refresh()
                mFirstCare_共通情報.Selected加減算設定_サービス種類 = CStr(m居宅_サービスList(r))
            Else
                If b._MyIs選択状態 = True Then
                    b._MyIs選択状態 = False
                    b.Refresh()
                End If
            End If
        Next

        If mIsIgnoreEvent = False Then
            ' The per-service-type option list is emptied before the combos are rebuilt. This
            ' keeps keys chosen under the previous service type out of the duplicate check in the
            ' combo handler. The steps after it follow in a fixed order: combos, list, date field,
            ' event data, then panel.
            ReDim mサービス種類別選択中オプションList(-1)
            setCombo加減算()
            createRiyosyaList(True) '一覧情報を設定
            showその他日付()
            setデータ_実績事象(mFirstCare_共通情報.Selected付帯サービス_基準年月日)
            show実績_事象パネル()
        End If
    End Sub

    Private Sub showその他日付()
        Dim iサービス As Integer = 0
        Dim r As Integer = 0
        ' Takes the code of the first selected button; if none is selected, the code stays 0 and
        ' the date field stays hidden.
        For r = 0 To mサービス種類ボタンList.Length - 1
            If mサービス種類ボタンList(r)._MyIs選択状態 = True Then
                iサービス = m居宅_サービスList(r)
                Exit For
            End If
        Next

        With クライアントForm
            'その他日付
            .lblその他日付.Visible = False
            .dateその他日付.Visible = False
            ' The 退院日 field is shown for code 14, or for code 16 unless Option居宅予防 is 2. In every
            ' other case both the label and the date are hidden.
            If 14 = iサービス OrElse (16 = iサービス AndAlso Option居宅予防 <> 2) Then
                .lblその他日付.Visible = True
                .lblその他日付.Text = "退院日"
                .dateその他日付.Visible = True
                ' Raised while the date is filled in, so that handlers checking the flag ignore
                ' this programmatic change.
                mIsIgnoreEvent = True
                ' The date comes from the first entry of the all-users list, and only on page 1
                ' with a non-empty list. Otherwise the control keeps whatever date it already had.
                If 1 = mPageNo AndAlso m利用者日付別_全利用者List.Length > 0 Then
                    If 14 = iサービス Then
                        If 1 = Option居宅予防 Then
                            .dateその他日付._My日付 = m利用者日付別_全利用者List(0).実績メイン.対象_14_退院日
                        Else
                            .dateその他日付._My日付 = m利用者日付別_全利用者List(0).実績メイン.対象_14_退院日
                        End If
                    ElseIf 16 = iサービス Then
                        .dateその他日付._My日付 = m利用者日付別_全利用者List(0).実績メイン.対象_16_退院日
                    End If
                End If
                mIsIgnoreEvent = False
            End If
        End With

    End Sub

    ''' <summary>
    ''' Overrides the base class member and answers True unconditionally for this screen.
    ''' </summary>
    Public Overrides Function Is居宅予防ボタン_完全トグル仕様() As Boolean
        Return True
    End Function

    Private Sub setCmb加減算_ツールチップ(ByVal combo As ComboBox)
        If combo.SelectedItem Is Nothing Then
            クライアントForm.ToolTip1.SetToolTip(combo, "")
        Else
            Dim s As String = ""
            クライアントForm.ToolTip1.SetToolTip(combo, s)
        End If
    End Sub

    Private Sub クライアントForm_cmb加減算Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Exits while the flag is raised, which this handler itself does while restoring an old
        ' selection, and also when the combo is hidden.
        If mIsIgnoreEvent Then
            Exit Sub
        Else
            If CType(sender, Control).Visible = False Then
                Exit Sub
            End If
        End If

        Dim sNew As String, sOld As String = ""
        Dim i As Integer
        ' Finds the sender's column i; m選択済み_加減算List is parallel to mCmb加減算List, so sOld is the
        ' key this column held before the change.
        For i = 0 To mCmb加減算List.Length - 1
            If sender.Equals(mCmb加減算List(i)) Then
                sOld = m選択済み_加減算List(i)
                Exit For
            End If
        Next

        ' sNew stays empty when nothing is selected, and then the duplicate checks are skipped.
        sNew = ""
        If CType(sender, ComboBox).SelectedItem IsNot Nothing Then
            sNew = CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー
        End If

        '初期表示の時：新しく設定した内容＝初期値の時は、二重選択チェックする
        If "" <> sNew AndAlso 1 = 1 Then
            Dim Idx As Integer
            ' mサービス種類別選択中オプションList holds the keys chosen across all pages for the current service
            ' type. A match means the new key is already in use somewhere else.
            For Idx = 0 To mサービス種類別選択中オプションList.Length - 1
                If sNew = mサービス種類別選択中オプションList(Idx) Then
                    MsgBox("すでに、他の場所で選択済みです。")
                    Dim co As cComboData
                    For Each co In CType(sender, ComboBox).Items
                        ' The previous selection is restored by matching the item keys against
                        ' sOld with "---" stripped. For example, an sOld of "対象_14_短期集中" reselects
                        ' that item.
                        If co.内部キー = Replace(sOld, "---", "") Then
                            mIsIgnoreEvent = True
                            CType(sender, ComboBox).SelectedItem = co
                            mIsIgnoreEvent = False
                            クライアントForm.My一覧SelectList_日常業務_付帯1.Focus()
                            ' Exiting here leaves both stored lists unchanged, so the rejected key
                            ' is never recorded.
                            Exit Sub
                        End If
                    Next
                End If
            Next
        ElseIf "" <> sNew Then
            Dim i0 As Integer
            Dim combo As ComboBox
            For i0 = 0 To mCmb加減算List.Length - 1
                combo = mCmb加減算List(i0)
                If sender.Equals(combo) = False Then
                    If combo.SelectedItem IsNot Nothing Then
                        If sNew = CType(combo.SelectedItem, cComboData).内部キー Then
                            MsgBox("すでに、他の場所で選択済みです。")
                            Dim co As cComboData
                            For Each co In CType(sender, ComboBox).Items
                                If co.内部キー = Replace(sOld, "---", "") Then
                                    mIsIgnoreEvent = True
                                    CType(sender, ComboBox).SelectedItem = co
                                    mIsIgnoreEvent = False
                                    クライアントForm.My一覧SelectList_日常業務_付帯1.Focus()
                                    Exit Sub
                                End If
                            Next
                        End If
                    End If
                End If
            Next
        End If
        Call setCmb加減算_ツールチップ(CType(sender, ComboBox))
        クライアントForm.My一覧SelectList_日常業務_付帯1.Focus()

        ' The key is stored twice: by on-screen column, and by absolute position i plus
        ' ページ先頭_Index. For example, column 2 on a page starting at 10 writes index 12. refresh一覧
        ' then redraws the cells with the new column key.
        m選択済み_加減算List(i) = sNew
        mサービス種類別選択中オプションList(i + mページボタン.ページ先頭_Index) = sNew

        refresh一覧()

    End Sub

    Private Sub クライアントForm_My一覧リスト_MyListClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)

        ' On pages up to 1, the clicked item is matched against each display row's 実績スケジュール.更新キー,
        ' and the row's user key and row number are recorded. If no row matches, both are left
        ' unchanged.
        If mPageNo <= 1 Then
            Dim j As Integer
            Dim d As c一覧_実績_加減算_日付別
            For j = 0 To m利用者日付別_画面表示用List.Length - 1
                d = m利用者日付別_画面表示用List(j)
                If d.実績スケジュール.更新キー = obj.内部キー Then
                    mFirstCare_共通情報.Selected利用者Key = d.FK_利用者
                    m選択中利用者_行番号 = j
                    Exit For
                End If
            Next
        ElseIf mPageNo = 3 Then
            ' On page 3 the item key itself is taken as the user key, but only when it begins with
            ' "KY". Other pages do nothing.
            If "KY" = Mid(obj.内部キー, 1, 2) Then
                mFirstCare_共通情報.Selected利用者Key = obj.内部キー
            End If

        End If

    End Sub
    Private Sub クライアントForm_My一覧リスト_MyListDoubleClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)
        Dim c As d加減算_詳細表示
        Dim c2 As d加減算_詳細表示
    End Sub

    Private Sub クライアントForm_My一覧_加減算_キャプション決定(ByVal sender As MyButton, ByVal 行Idx As Integer, ByVal 列Idx As Integer, ByRef is該当 As Boolean, ByRef is無効 As Boolean, ByRef o個数 As Integer, ByRef oキャプション文字列 As String, ByRef oツールチップ文字列 As String)
        ' All outputs are reset first, so each early exit reports a cell that is not applicable,
        ' with no caption or tooltip.
        is該当 = False
        is無効 = False
        o個数 = 0
        oキャプション文字列 = ""
        oツールチップ文字列 = ""

        ' Gives up when the row is past the display list, the column is past m一行当りのボタン数, or the
        ' column's combo has no selection.
        If 行Idx > m利用者日付別_画面表示用List.Length - 1 Then
            Exit Sub
        End If
        If 列Idx > m一行当りのボタン数 - 1 Then
            Exit Sub
        End If
        If mCmb加減算List(列Idx).SelectedItem Is Nothing Then
            Exit Sub
        End If
        Dim td As String = CType(mCmb加減算List(列Idx).SelectedItem, cComboData).内部キー

        ' For the three discharge-date keys, the tooltip shows that row's date formatted by
        ' fc.d日付関係.和暦YMD, but only when the date is set.
        If "対象_16_短期集中リハ" = td Then
            If mAdo.isNullDate(m利用者日付別_画面表示用List(行Idx).実績メイン.対象_16_退院日) = False Then
                oツールチップ文字列 = fc.d日付関係.和暦YMD(m利用者日付別_画面表示用List(行Idx).実績メイン.対象_16_退院日, False)
            End If
        ElseIf "対象_14_短期集中" = td Then
            If mAdo.isNullDate(m利用者日付別_画面表示用List(行Idx).実績メイン.対象_14_退院日) = False Then
                oツールチップ文字列 = fc.d日付関係.和暦YMD(m利用者日付別_画面表示用List(行Idx).実績メイン.対象_14_退院日, False)
            End If
        ElseIf "対象_64_集中リハビリ" = td Then
            If mAdo.isNullDate(m利用者日付別_画面表示用List(行Idx).実績メイン.対象_64_退院日) = False Then
                oツールチップ文字列 = fc.d日付関係.和暦YMD(m利用者日付別_画面表示用List(行Idx).実績メイン.対象_64_退院日, False)
            End If
        End If

        ' Make加減算List yields the keys set on the row. A multi-level key appears bare for its first
        ' level and with a ",suffix" for the other levels. For example, "対象_13_資格者区分,02" gives the
        ' caption "理学療法士". A later matching entry overwrites the caption, and o個数 stays 1.
        For Each de As String In m利用者日付別_画面表示用List(行Idx).Make加減算List()
            Dim d As String = de
            If 38 <> 行Idx Then
                d = d
            End If
            If "対象_16_短期集中リハ" = td Then
                If "対象_16_短期集中リハ" = d Then
                    oキャプション文字列 = "１月以内"
                    is該当 = True
                    o個数 = 1
                ElseIf "対象_16_短期集中リハ,3" = d Then
                    oキャプション文字列 = "３月以内"
                    is該当 = True
                    o個数 = 1
                End If

            ElseIf "対象_13_資格者区分" = td Then
                If "対象_13_資格者区分" = d Then
                    oキャプション文字列 = "正看護師"
                    is該当 = True
                    o個数 = 1
                ElseIf "対象_13_資格者区分,01" = d Then
                    oキャプション文字列 = "准看護師"
                    is該当 = True
                    o個数 = 1
                ElseIf "対象_13_資格者区分,02" = d Then
                    oキャプション文字列 = "理学療法士"
                    is該当 = True
                    o個数 = 1
                End If
            ElseIf "対象_13_二人訪問" = td Then
                If "対象_13_二人訪問" = d Then
                    oキャプション文字列 = "複１"
                    is該当 = True
                    o個数 = 1
                ElseIf "対象_13_二人訪問,2" = d Then
                    oキャプション文字列 = "複２"
                    is該当 = True
                    o個数 = 1
                End If
            ElseIf "対象_14_短期集中" = td Then
                If "対象_14_短期集中" = d Then
                    oキャプション文字列 = "１月以内"
                    is該当 = True
                    o個数 = 1
                ElseIf "対象_14_短期集中,3" = d Then
                    oキャプション文字列 = "３月以内"
                    is該当 = True
                    o個数 = 1
                End If
            ElseIf "対象_15_機能訓練" = td Then
                If "対象_15_機能訓練" = d Then
                    oキャプション文字列 = "加算Ⅰ"
                    is該当 = True
                    o個数 = 1
                ElseIf "対象_15_機能訓練,3" = d Then
                    oキャプション文字列 = "加算Ⅱ"
                    is該当 = True
                    o個数 = 1
                End If
            ElseIf "対象_XX_減算指定" = td Then
                If "対象_XX_減算指定" = d Then
                    oキャプション文字列 = "定員超過"
                    is該当 = True
                    o個数 = 1
                ElseIf "対象_XX_減算指定,欠" = d Then
                    oキャプション文字列 = "職員欠員"
                    is該当 = True
                    o個数 = 1
                End If
            ElseIf "対象_XX_サービス提供体制強化加算ⅠⅡ" = td Then
                If "対象_XX_サービス提供体制強化加算ⅠⅡ" = d Then
                    oキャプション文字列 = "Ⅰ"
                    is該当 = True
                    o個数 = 1
                ElseIf "対象_XX_サービス提供体制強化加算ⅠⅡ,2" = d Then
                    oキャプション文字列 = "Ⅱ"
                    is該当 = True
                    o個数 = 1
                End If
            ElseIf "対象_XX_サービス提供体制強化加算ⅠⅡⅢ" = td Then
                If "対象_XX_サービス提供体制強化加算ⅠⅡⅢ" = d Then
                    oキャプション文字列 = "Ⅰ"
                    is該当 = True
                    o個数 = 1
                ElseIf "対象_XX_サービス提供体制強化加算ⅠⅡⅢ,2" = d Then
                    oキャプション文字列 = "Ⅱ"
                    is該当 = True
                    o個数 = 1
                ElseIf "対象_XX_サービス提供体制強化加算ⅠⅡⅢ,3" = d Then
                    oキャプション文字列 = "Ⅲ"
                    is該当 = True
                    o個数 = 1
                End If
            ElseIf "対象_11_事業所加算" = td Then
                If "対象_11_事業所加算" = d Then
                    oキャプション文字列 = "Ⅰ"
                    is該当 = True
                    o個数 = 1
                ElseIf "対象_11_事業所加算,2" = d Then
                    oキャプション文字列 = "Ⅱ"
                    is該当 = True
                    o個数 = 1
                ElseIf "対象_11_事業所加算,3" = d Then
                    oキャプション文字列 = "Ⅲ"
                    is該当 = True
                    o個数 = 1
                End If
            ElseIf "対象_73_認知症" = td Then
                If "対象_73_認知症" = d Then
                    oキャプション文字列 = "加算Ⅰ"
                    is該当 = True
                    o個数 = 1
                ElseIf "対象_73_認知症,3" = d Then
                    oキャプション文字列 = "加算Ⅱ"
                    is該当 = True
                    o個数 = 1

                End If
            ElseIf "対象_7X_事業開始支援" = td Then
                If "対象_7X_事業開始支援" = d Then
                    oキャプション文字列 = "加算Ⅰ"
                    is該当 = True
                    o個数 = 1
                ElseIf "対象_7X_事業開始支援,3" = d Then
                    oキャプション文字列 = "加算Ⅱ"
                    is該当 = True
                    o個数 = 1

                End If
            ElseIf "対象_73_看護職員配置" = td Then
                If "対象_73_看護職員配置" = d Then
                    oキャプション文字列 = "加算Ⅰ"
                    is該当 = True
                    o個数 = 1
                ElseIf "対象_73_看護職員配置,3" = d Then
                    oキャプション文字列 = "加算Ⅱ"
                    is該当 = True
                    o個数 = 1

                End If

            ElseIf td = d Then '100%一致したら、有効
                is該当 = True
                o個数 += 1
            End If
        Next
    End Sub

    Private Sub クライアントForm_ポップアップメニュー文字列の返却(ByRef oポップアップメニュー文字列List() As String, ByVal i列番号 As Integer)

        ' A column holding "---" has no setting, so the caller's array is left as it was.
        If "---" = m選択済み_加減算List(i列番号) Then Exit Sub

        ' The menu items follow the same level order as the captions, with "なし" first. 対象_13_資格者区分
        ' has no "なし", because its bare key already means 正看護師. Keys not listed here, 対象_64_集中リハビリ
        ' among them, get 非該当/該当.
        If "対象_16_短期集中リハ" = m選択済み_加減算List(i列番号) Then
            oポップアップメニュー文字列List = New String() {"なし", "１月以内", "３月以内"}
        ElseIf "対象_11_事業所加算" = m選択済み_加減算List(i列番号) Then
            oポップアップメニュー文字列List = New String() {"なし", "Ⅰ", "Ⅱ", "Ⅲ"}
        ElseIf "対象_13_資格者区分" = m選択済み_加減算List(i列番号) Then
            oポップアップメニュー文字列List = New String() {"正看護師", "准看護師", "理学療法士"}
        ElseIf "対象_13_二人訪問" = m選択済み_加減算List(i列番号) Then
            oポップアップメニュー文字列List = New String() {"なし", "複１", "複２"}
        ElseIf "対象_14_短期集中" = m選択済み_加減算List(i列番号) Then
            oポップアップメニュー文字列List = New String() {"なし", "１月以内", "３月以内"}
        ElseIf "対象_15_機能訓練" = m選択済み_加減算List(i列番号) Then
            oポップアップメニュー文字列List = New String() {"なし", "加算Ⅰ", "加算Ⅱ"}
        ElseIf "対象_XX_減算指定" = m選択済み_加減算List(i列番号) Then
            oポップアップメニュー文字列List = New String() {"なし", "定員超過", "職員欠員"}
        ElseIf "対象_XX_サービス提供体制強化加算ⅠⅡⅢ" = m選択済み_加減算List(i列番号) Then
            oポップアップメニュー文字列List = New String() {"なし", "Ⅰ", "Ⅱ", "Ⅲ"}
        ElseIf "対象_XX_サービス提供体制強化加算ⅠⅡ" = m選択済み_加減算List(i列番号) Then
            oポップアップメニュー文字列List = New String() {"なし", "Ⅰ", "Ⅱ"}
        ElseIf "対象_73_認知症" = m選択済み_加減算List(i列番号) OrElse "対象_7X_事業開始支援" = m選択済み_加減算List(i列番号) OrElse "対象_73_看護職員配置" = m選択済み_加減算List(i列番号) Then
            oポップアップメニュー文字列List = New String() {"なし", "加算Ⅰ", "加算Ⅱ"}
        Else
            oポップアップメニュー文字列List = New String() {"非該当", "該当"}
        End If

    End Sub

    Private Sub クライアントForm_My一覧_加減算該当ボタン_MyポップアップメニューClicking(ByVal sender As MyButton, ByVal menuText As String, ByVal itemsIdx As Integer, ByVal cd As cComboData, ByVal column As Integer, ByRef isCancel As Boolean)
        ' The key of the clicked column decides which checks apply. Each failed check shows a
        ' message and sets isCancel before anything is applied.
        Dim ss As String = CType(mCmb加減算List(column).SelectedItem, cComboData).内部キー
        '===================================================================================
        '退院日　設定　タイミングを選択した時に

        If "対象_16_短期集中リハ" = ss Then
            ' For the discharge-date keys, the row must already have its date. When it does, that
            ' date is copied into dateその他日付, so the field shows the date of the row being edited.
            If mAdo.isNullDate(m利用者日付別_画面表示用List(itemsIdx).実績メイン.対象_16_退院日) Then
                MsgBox("退院日または認定日を設定してください")
                isCancel = True
                Exit Sub
            Else
                クライアントForm.dateその他日付._My日付 = m利用者日付別_画面表示用List(itemsIdx).実績メイン.対象_16_退院日
            End If
        End If
        If "対象_14_短期集中" = ss Then
            If mAdo.isNullDate(m利用者日付別_画面表示用List(itemsIdx).実績メイン.対象_14_退院日) Then
                MsgBox("退院日または認定日を設定してください")
                isCancel = True
                Exit Sub
            Else
                クライアントForm.dateその他日付._My日付 = m利用者日付別_画面表示用List(itemsIdx).実績メイン.対象_14_退院日
            End If
        End If

        If "対象_64_集中リハビリ" = ss Then
            If mAdo.isNullDate(m利用者日付別_画面表示用List(itemsIdx).実績メイン.対象_64_退院日) Then
                MsgBox("退院日または認定日を設定してください")
                isCancel = True
                Exit Sub
            Else
                クライアントForm.dateその他日付._My日付 = m利用者日付別_画面表示用List(itemsIdx).実績メイン.対象_64_退院日
            End If
        End If

        '居宅療養管理指導Ⅰ　についての制限
        If "対象_3X_療養管理_情報未提供減算" = ss Then
            ' 情報未提供減算 is accepted only when the row's service code is "1111" or "1101".
            If "1111" <> m利用者日付別_画面表示用List(itemsIdx).実績スケジュール.対象_サービスコード AndAlso "1101" <> m利用者日付別_画面表示用List(itemsIdx).実績スケジュール.対象_サービスコード Then
                MsgBox("スケジュールが【居宅療養管理指導Ⅰ】以外は、設定できません。")
                isCancel = True
                Exit Sub
            End If
        End If
        If "対象_3X_療養管理_薬学的管理指導" = ss Then
            ' InStr returns 0 when the service code name does not contain "薬剤", and such rows are
            ' rejected.
            If 0 = InStr(m利用者日付別_画面表示用List(itemsIdx).実績スケジュール.対象_サービスコード名称, "薬剤") Then
                MsgBox("スケジュールが【薬剤師居宅療養～】以外は、設定できません。")
                isCancel = True
                Exit Sub
            End If
        End If

        Dim d As DateTime = クライアントForm.date対象年月日._My日付
        If mPageNo = 1 Then
            d = CType(CType(クライアントForm.cmb基準年月.SelectedItem, cComboData).内部キー, DateTime)
        End If
    End Sub

End Class
