' Handles the date and category controls of the service-provision addition screen: the
' reference-month combo, the target-date picker, the other-date picker, the home-care/preventive
' toggle and the page buttons of the addition/subtraction combos. Each handler first asks
' カテゴリ別共通リスト_Clicking whether leaving the current state is allowed, and rolls its control back to
' the value kept in mクリック直前_* when that call cancels. Once a change is accepted, the handler
' updates the year/month labels and loads or creates the month's event record with setデータ_実績事象. It
' then raises the matching panel, refills the combos with setCombo加減算 and rebuilds the user list.
' While controls are changed in code, mIsIgnoreEvent is set so that the handlers skip the
' confirmation and list rebuild.
Partial Public Class c実績管理_サービス提供_加算設定と表示
    Inherits c一覧表示_基本クラス

    ''' <summary>
    ''' Runs when the reference-month combo changes. The label, record and combo refresh after the
    ''' If block also runs while mIsIgnoreEvent is set; only the confirmation and the list rebuild
    ''' are skipped.
    ''' </summary>
    Private Sub クライアントForm_cmb基準年月Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CType(sender, ComboBox).SelectedItem Is Nothing Then Return

        If mIsIgnoreEvent = False Then
            クライアントForm.PictureBox1.Focus()
            mIs画面遷移または対象年月変更 = True
            Dim isCancel As Boolean = False
            カテゴリ別共通リスト_Clicking(isCancel)
            mIs画面遷移または対象年月変更 = False

            ' On cancel, the combo goes back to the month of the last accepted value. The handler
            ' is detached during the reselection so that it does not run again and re-prompt.
            If isCancel = True Then
                With クライアントForm
                    RemoveHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click
                    For Each init As cComboData In .cmb基準年月.Items
                        ' Matches on the first of the month because combo keys are month-start
                        ' dates, while the stored value can be any day.
                        If CDate(init.内部キー) = fc.d日付関係.月初(mクリック直前_Cmb対象年月日) Then
                            .cmb基準年月.SelectedItem = init
                            Exit For
                        End If
                    Next
                    AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click
                End With
                Return
            End If
            createRiyosyaList(True)
        End If

        With クライアントForm
            ' Compares only year and month, so a stored date on another day of the same month
            ' keeps its day. A month-start combo key replaces it only when the month really
            ' differs.
            If fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected付帯サービス_基準年月日) <> fc.d日付関係.西暦YM_Int(CDate(CType(.cmb基準年月.SelectedItem, cComboData).内部キー)) Then
                mFirstCare_共通情報.Selected付帯サービス_基準年月日 = CDate(CType(.cmb基準年月.SelectedItem, cComboData).内部キー)
            End If
            ' Takes two characters from position 3 of the Japanese-era year-month string for the
            ' year label, and two from position 6 for the month label.
            .lbl年月_年.Text = Mid(fc.d日付関係.和暦YM(mFirstCare_共通情報.Selected付帯サービス_基準年月日, False), 3, 2)
            .lbl年月_月.Text = Mid(fc.d日付関係.和暦YM(mFirstCare_共通情報.Selected付帯サービス_基準年月日, False), 6, 2)
            ' Kept as the rollback target for the next cancelled change.
            mクリック直前_Cmb対象年月日 = mFirstCare_共通情報.Selected付帯サービス_基準年月日

            Dim i月初1日 As Date = fc.d日付関係.月初(mFirstCare_共通情報.Selected付帯サービス_基準年月日)
            setデータ_実績事象(i月初1日)
            show実績_事象パネル()

            setCombo加減算()
            showその他日付()
            .My一覧SelectList_日常業務_付帯1.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Finds the selected service type and picks the first cached event record that is in the same
    ''' month and has a non-empty entry for that type. If there is none, it starts a new record. It
    ''' then fills that type's panel labels from the record and from the office settings.
    ''' </summary>
    Private Sub setデータ_実績事象(ByVal i年月_1日 As Date)

        Dim aHit As Boolean = False
        Dim サービス種類 As Integer = 0
        ' Uses the first selected service button only, mapped through the home-care list. With no
        ' button selected the type stays 0, no record matches, and no Case below applies.
        For i As Integer = 0 To mサービス種類ボタンList.Length - 1
            If mサービス種類ボタンList(i)._MyIs選択状態 = True Then
                サービス種類 = m居宅_サービスList(i)
                Exit For
            End If
        Next
        For Each rec As cデータ_実績事象 In mCashManager.mJissekiJisyo
            If rec Is Nothing Then Continue For
            If fc.d日付関係.西暦YM_Int(rec.TaisyoBi) = fc.d日付関係.西暦YM_Int(i年月_1日) Then
                ' A record for the right month still counts only when it has a value for this
                ' service type, so one month can have separate records per type.
                If "" <> rec.TaisyoService(サービス種類) Then
                    mデータ_実績事象 = rec
                    aHit = True
                    Exit For
                End If
            End If
        Next
        ' A new record gets a fresh GUID as its update key and the month start as its target day.
        ' It is not added to the cache here.
        If aHit = False Then
            mデータ_実績事象 = New cデータ_実績事象()
            mデータ_実績事象.更新キー = Guid.NewGuid().ToString
            mデータ_実績事象.TaisyoBi = i年月_1日
        End If

        With mデータ_実績事象
            Dim 事業所 As cCashJigyosyo = Nothing
            Dim 自社FK As String = ""
            ' Every Case follows one pattern. If the own-company office key for the home-care type
            ' is empty, the office for the paired preventive type is used instead (11→61, 12→62,
            ' 13→63, 14→64, 15→65, 16→66, 72→74, 73→75, 17→67). Office settings and record values
            ' both show without their first two characters, and an empty record value shows as
            ' "---".
            Select Case サービス種類
                Case 11
                    自社FK = (mCashManager.認証適用後のサービス種類別自社FK_事業所List(11))
                    If String.Empty = 自社FK Then
                        事業所 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(61))
                        mBase実績事象_11_lbl中山間事業所加算要件.Text = Mid(事業所.詳細_介護予防訪問介護_中山間地域事業所, 3)
                        mBase実績事象_11_lbl特定事業所加算要件.Text = "非該当"
                    Else
                        事業所 = mCashManager.Get_サービス事業所情報_PK_Key(自社FK)
                        mBase実績事象_11_lbl中山間事業所加算要件.Text = Mid(事業所.詳細_訪問介護_中山間地域事業所, 3)
                        mBase実績事象_11_lbl特定事業所加算要件.Text = Mid(事業所.詳細_訪問介護_事業所加算, 3)
                    End If
                    mBase実績事象_11_lbl中山間事業所加算.Text = IIf(.中山間事業所(11) = "", "---", Mid(.中山間事業所(11), 3))
                    ' The specific-office addition shows "非該当" when the record's Jisyo value
                    ' parses to an integer below 2. For example, a value starting "1" shows 非該当,
                    ' and one starting "2" shows its text from the third character.
                    mBase実績事象_11_lbl特定事業所加算.Text = IIf(.Jisyo = "", "---", _
                                            CStr(IIf(2 <= fc.ToInt(.Jisyo, False), Mid(.Jisyo, 3), "非該当")))
                Case 12
                    自社FK = (mCashManager.認証適用後のサービス種類別自社FK_事業所List(12))
                    If String.Empty = 自社FK Then
                        事業所 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(62))
                        mBase実績事象_12_lbl中山間事業所加算要件.Text = Mid(事業所.詳細_介護予防訪問入浴_中山間地域事業所, 3)
                        mBase実績事象_12_lblサービス提供体制強化加算要件.Text = Mid(事業所.詳細_介護予防訪問入浴_サービス提供体制強化加算, 3)
                    Else
                        事業所 = mCashManager.Get_サービス事業所情報_PK_Key(自社FK)
                        mBase実績事象_12_lbl中山間事業所加算要件.Text = Mid(事業所.詳細_訪問入浴_中山間地域事業所, 3)
                        mBase実績事象_12_lblサービス提供体制強化加算要件.Text = Mid(事業所.詳細_訪問入浴_サービス提供体制強化加算, 3)
                    End If
                    mBase実績事象_12_lbl中山間事業所加算.Text = IIf(.中山間事業所(12) = "", "---", Mid(.中山間事業所(12), 3))
                    mBase実績事象_12_lblサービス提供体制強化加算.Text = IIf(.サービス提供体制強化(12) = "", "---", Mid(.サービス提供体制強化(12), 3))
                Case 13
                    自社FK = (mCashManager.認証適用後のサービス種類別自社FK_事業所List(13))
                    If String.Empty = 自社FK Then
                        事業所 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(63))
                        mBase実績事象_13_lbl中山間事業所加算要件.Text = Mid(事業所.詳細_介護予防訪問看護_中山間地域事業所, 3)
                        mBase実績事象_13_lblサービス提供体制強化加算要件.Text = Mid(事業所.詳細_介護予防訪問看護_サービス提供体制強化加算, 3)
                    Else
                        事業所 = mCashManager.Get_サービス事業所情報_PK_Key(自社FK)
                        mBase実績事象_13_lbl中山間事業所加算要件.Text = Mid(事業所.詳細_訪問看護_中山間地域事業所, 3)
                        mBase実績事象_13_lblサービス提供体制強化加算要件.Text = Mid(事業所.詳細_訪問看護_サービス提供体制強化加算, 3)
                    End If
                    mBase実績事象_13_lbl中山間事業所加算.Text = IIf(.中山間事業所(13) = "", "---", Mid(.中山間事業所(13), 3))
                    mBase実績事象_13_lblサービス提供体制強化加算.Text = IIf(.サービス提供体制強化(13) = "", "---", Mid(.サービス提供体制強化(13), 3))
                Case 14
                    自社FK = (mCashManager.認証適用後のサービス種類別自社FK_事業所List(14))
                    If String.Empty = 自社FK Then
                        事業所 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(64))
                        mBase実績事象_14_lblサービス提供体制強化加算要件.Text = Mid(事業所.詳細_介護予防訪問リハ_サービス提供体制強化加算, 3)
                    Else
                        事業所 = mCashManager.Get_サービス事業所情報_PK_Key(自社FK)
                        mBase実績事象_14_lblサービス提供体制強化加算要件.Text = Mid(事業所.詳細_訪問リハ_サービス提供体制強化加算, 3)
                    End If
                    mBase実績事象_14_lblサービス提供体制強化加算.Text = IIf(.サービス提供体制強化(14) = "", "---", Mid(.サービス提供体制強化(14), 3))
                Case 15
                    自社FK = (mCashManager.認証適用後のサービス種類別自社FK_事業所List(15))
                    ' For this type and the ones below, Jisyo holds the reduction setting. The
                    ' requirement label and the staff-vacancy check are filled only when the
                    ' record has no reduction text.
                    mBase実績事象_15_lbl減算指定.Text = Mid(.Jisyo, 3)
                    If String.Empty = mBase実績事象_15_lbl減算指定.Text Then
                        mBase実績事象_15_lbl減算指定.Text = "---"
                        If String.Empty = 自社FK Then
                            事業所 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(65))
                            mBase実績事象_15_lblサービス提供体制強化加算要件.Text = Mid(事業所.詳細_介護予防通所介護_サービス提供体制強化加算, 3)
                            ' An office vacancy setting of 2 or more replaces the "---"
                            ' placeholder with "職員欠員".
                            If 2 <= fc.ToInt(事業所.詳細_介護予防通所介護_職員欠員, False) Then
                                mBase実績事象_15_lbl減算指定.Text = "職員欠員"
                            End If
                        Else
                            事業所 = mCashManager.Get_サービス事業所情報_PK_Key(自社FK)
                            mBase実績事象_15_lblサービス提供体制強化加算要件.Text = Mid(事業所.詳細_通所介護_サービス提供体制強化加算, 3)
                            If 2 <= fc.ToInt(事業所.詳細_H15_通所介護_職員欠員, False) Then
                                mBase実績事象_15_lbl減算指定.Text = "職員欠員"
                            End If
                        End If
                    End If
                    mBase実績事象_15_lblサービス提供体制強化加算.Text = IIf(.サービス提供体制強化(15) = "", "---", Mid(.サービス提供体制強化(15), 3))
                Case 16
                    自社FK = (mCashManager.認証適用後のサービス種類別自社FK_事業所List(16))
                    mBase実績事象_16_lbl減算指定.Text = Mid(.Jisyo, 3)
                    If String.Empty = mBase実績事象_16_lbl減算指定.Text Then
                        mBase実績事象_16_lbl減算指定.Text = "---"
                        If String.Empty = 自社FK Then
                            事業所 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(66))
                            mBase実績事象_16_lblサービス提供体制強化加算要件.Text = Mid(事業所.詳細_介護予防通所リハ_サービス提供体制強化加算, 3)
                            If 2 <= fc.ToInt(事業所.詳細_介護予防通所リハ_職員欠員, False) Then
                                mBase実績事象_16_lbl減算指定.Text = "職員欠員"
                            End If
                        Else
                            事業所 = mCashManager.Get_サービス事業所情報_PK_Key(自社FK)
                            mBase実績事象_16_lblサービス提供体制強化加算要件.Text = Mid(事業所.詳細_通所リハ_サービス提供体制強化加算, 3)
                            If 2 <= fc.ToInt(事業所.詳細_H15_通所リハ_職員欠員, False) Then
                                mBase実績事象_16_lbl減算指定.Text = "職員欠員"
                            End If
                        End If
                    End If
                    mBase実績事象_16_lblサービス提供体制強化加算.Text = IIf(.サービス提供体制強化(16) = "", "---", Mid(.サービス提供体制強化(16), 3))
                Case 72
                    自社FK = (mCashManager.認証適用後のサービス種類別自社FK_事業所List(72))
                    mBase実績事象_72_lbl減算指定.Text = Mid(.Jisyo, 3)
                    If String.Empty = mBase実績事象_72_lbl減算指定.Text Then
                        mBase実績事象_72_lbl減算指定.Text = "---"
                        If String.Empty = 自社FK Then
                            事業所 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(74))
                            mBase実績事象_72_lblサービス提供体制強化加算要件.Text = Mid(事業所.詳細_介護予防地域密着通所介護_サービス提供体制強化加算, 3)
                            If 2 <= fc.ToInt(事業所.詳細_介護予防地域密着通所介護_職員欠員, False) Then
                                mBase実績事象_72_lbl減算指定.Text = "職員欠員"
                            End If
                        Else
                            事業所 = mCashManager.Get_サービス事業所情報_PK_Key(自社FK)
                            mBase実績事象_72_lblサービス提供体制強化加算要件.Text = Mid(事業所.詳細_地域密着通所介護_サービス提供体制強化加算, 3)
                            If 2 <= fc.ToInt(事業所.詳細_地域密着通所介護_職員欠員, False) Then
                                mBase実績事象_72_lbl減算指定.Text = "職員欠員"
                            End If
                        End If
                    End If
                    mBase実績事象_72_lblサービス提供体制強化加算.Text = IIf(.サービス提供体制強化(72) = "", "---", Mid(.サービス提供体制強化(72), 3))
                Case 73
                    自社FK = (mCashManager.認証適用後のサービス種類別自社FK_事業所List(73))
                    mBase実績事象_73_lbl減算指定.Text = Mid(.Jisyo, 3)
                    If String.Empty = mBase実績事象_73_lbl減算指定.Text Then
                        mBase実績事象_73_lbl減算指定.Text = "---"
                        If String.Empty = 自社FK Then
                            事業所 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(75))
                            mBase実績事象_73_lblサービス提供体制強化加算要件.Text = Mid(事業所.詳細_介護予防小規模多機能_サービス提供体制強化加算, 3)
                            If 2 <= fc.ToInt(事業所.詳細_介護予防小規模多機能_職員欠員, False) Then
                                mBase実績事象_73_lbl減算指定.Text = "職員欠員"
                            End If
                        Else
                            事業所 = mCashManager.Get_サービス事業所情報_PK_Key(自社FK)
                            mBase実績事象_73_lblサービス提供体制強化加算要件.Text = Mid(事業所.詳細_小規模多機能_サービス提供体制強化加算, 3)
                            If 2 <= fc.ToInt(事業所.詳細_小規模多機能_職員欠員, False) Then
                                mBase実績事象_73_lbl減算指定.Text = "職員欠員"
                            End If
                        End If
                    End If
                    mBase実績事象_73_lblサービス提供体制強化加算.Text = IIf(.サービス提供体制強化(73) = "", "---", Mid(.サービス提供体制強化(73), 3))
                Case 17
                    自社FK = (mCashManager.認証適用後のサービス種類別自社FK_事業所List(17))
                    If String.Empty = 自社FK Then
                        事業所 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(67))
                        mBase実績事象_17_lbl中山間事業所加算要件.Text = Mid(事業所.詳細_介護予防福祉用具_中山間地域事業所, 3)
                    Else
                        事業所 = mCashManager.Get_サービス事業所情報_PK_Key(自社FK)
                        mBase実績事象_17_lbl中山間事業所加算要件.Text = Mid(事業所.詳細_福祉用具_中山間地域事業所, 3)
                    End If
                    mBase実績事象_17_lbl中山間事業所加算.Text = IIf(.中山間事業所(17) = "", "---", Mid(.中山間事業所(17), 3))
            End Select
        End With
        ' Raises the panel here as well, so that callers such as set日付情報 get the right panel
        ' without calling it themselves.
        show実績_事象パネル()
    End Sub

    ''' <summary>
    ''' Raises the event panel for the first selected service button, mapped through the home-care
    ''' list. Types 31 and 71 share a panel that has no items.
    ''' </summary>
    Private Sub show実績_事象パネル()
        For i As Integer = 0 To mサービス種類ボタンList.Length - 1
            If mサービス種類ボタンList(i)._MyIs選択状態 = True Then
                Select Case m居宅_サービスList(i)
                    Case 11
                        mBase実績事象_11.BringToFront()
                    Case 12
                        mBase実績事象_12.BringToFront()
                    Case 13
                        mBase実績事象_13.BringToFront()
                    Case 14
                        mBase実績事象_14.BringToFront()
                    Case 15
                        mBase実績事象_15.BringToFront()
                    Case 16
                        mBase実績事象_16.BringToFront()
                    Case 72
                        mBase実績事象_72.BringToFront()
                    Case 73
                        mBase実績事象_73.BringToFront()
                    Case 17
                        mBase実績事象_17.BringToFront()
                    Case 31, 71
                        クライアントForm.zBase実績事象_項目無し.BringToFront()
                End Select
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes the picked date into the selected user's row, in a field chosen by that row's service
    ''' type.
    ''' </summary>
    Private Sub クライアントForm_dateその他日付Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If mIsIgnoreEvent = True Then Return

        Dim aRow As Integer = m選択中利用者_行番号
        ' On page 1 when button 2 is not selected, the first row is used whenever the list has
        ' rows, whatever row is selected.
        If 1 = mPageNo AndAlso False = mサービス種類ボタンList(2)._MyIs選択状態 Then
            If 0 < m利用者日付別_画面表示用List.Length Then
                aRow = 0
            End If
        End If
        ' A negative row means that no row is selected and none was forced.
        If 0 <= aRow Then
            ' Only types 16, 14, 64 and 13 store the date; any other type leaves the row
            ' unchanged.
            Dim サービス種類 As Integer = fc.ToInt(m利用者日付別_画面表示用List(aRow).実績スケジュール.対象_サービス種類, False)
            If サービス種類 = 16 Then
                m利用者日付別_画面表示用List(aRow).実績メイン.対象_16_退院日 = クライアントForm.dateその他日付._My日付
            ElseIf サービス種類 = 14 Then
                m利用者日付別_画面表示用List(aRow).実績メイン.対象_14_退院日 = クライアントForm.dateその他日付._My日付
            ElseIf サービス種類 = 64 Then
                m利用者日付別_画面表示用List(aRow).実績メイン.対象_64_退院日 = クライアントForm.dateその他日付._My日付
            ElseIf サービス種類 = 13 Then
                ' Type 13 stores the date both on the row and in its schedule record.
                m利用者日付別_画面表示用List(aRow).死亡日 = クライアントForm.dateその他日付._My日付
                m利用者日付別_画面表示用List(aRow).実績スケジュール.対象_13_死亡日 = クライアントForm.dateその他日付._My日付
            End If

            Return
        End If
        ' On page 1 a missing row is ignored without a message; other pages ask the user to select
        ' a row.
        If 1 = mPageNo Then
            'そのまま進む
        Else
            MsgBox("利用者の行を選択してください")
        End If
    End Sub

    ''' <summary>
    ''' Runs when the target date changes. On cancel it restores the last accepted date, with this
    ''' handler detached so that the restore does not re-prompt.
    ''' </summary>
    Private Sub クライアントForm_date対象年月日Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If mIsIgnoreEvent = False Then
            Dim isCancel As Boolean = False
            mIs画面遷移または対象年月変更 = True
            カテゴリ別共通リスト_Clicking(isCancel)
            mIs画面遷移または対象年月変更 = False
            If isCancel = True Then
                With クライアントForm
                    RemoveHandler .date対象年月日._MyTextChanged, AddressOf クライアントForm_date対象年月日Click
                    .date対象年月日._My日付 = Nothing
                    .date対象年月日._My日付 = mクリック直前_Date日付
                    AddHandler .date対象年月日._MyTextChanged, AddressOf クライアントForm_date対象年月日Click
                End With
                Return
            End If
        End If

        ' The combos are refilled before set日付情報, which loads the month record and may rebuild the
        ' user list.
        setCombo加減算()

        set日付情報()
        ' The shared reference date is updated only after set日付情報 has read the picker.
        mFirstCare_共通情報.Selected付帯サービス_基準年月日 = クライアントForm.date対象年月日._My日付
    End Sub

    ''' <summary>
    ''' Fills the year, month, day and weekday labels from the picker. It then records the date for
    ''' rollback and loads that month's record.
    ''' </summary>
    Private Sub set日付情報()
        With クライアントForm
            ' The era year, month and day come from two-character slices at positions 3, 6 and 9
            ' of the Japanese-era date string.
            .lbl年月_年.Text = Mid(fc.d日付関係.和暦YMD(.date対象年月日._My日付, False), 3, 2)
            .lbl年月_月.Text = Mid(fc.d日付関係.和暦YMD(.date対象年月日._My日付, False), 6, 2)
            .lbl年月_日.Text = Mid(fc.d日付関係.和暦YMD(.date対象年月日._My日付, False), 9, 2)
            .lbl年月_曜日.Text = fc.d日付関係.曜日_String(.date対象年月日._My日付)
            ' Saturday shows in blue and Sunday in red, going by the first character of the
            ' weekday text.
            If "土" = Mid(.lbl年月_曜日.Text, 1, 1) Then
                .lbl年月_曜日.ForeColor = Color.Blue
            ElseIf "日" = Mid(.lbl年月_曜日.Text, 1, 1) Then
                .lbl年月_曜日.ForeColor = Color.Red
            Else
                .lbl年月_曜日.ForeColor = Color.Black
            End If

            mクリック直前_Date日付 = .date対象年月日._My日付
            setデータ_実績事象(fc.d日付関係.月初(.date対象年月日._My日付))


            ' During programmatic updates the list is not rebuilt, and the caller is left to do
            ' it.
            If mIsIgnoreEvent = False Then
                createRiyosyaList(True)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Confirms a switch between the home-care and preventive buttons and keeps the two buttons
    ''' exclusive. Option居宅予防 is set to 1 for home care and 2 for preventive.
    ''' </summary>
    Public Overrides Sub 利用者リストForm_居宅予防ボタン_Clicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        ' Clicking the button that is already selected is cancelled, so the mode never switches to
        ' itself.
        If sender._MyIs選択状態 = True Then
            isCancel = True
            Return
        End If

        Diagnostics.Debug.Print("居宅予防ボタンクリック" & CStr(IIf(sender.Equals(クライアントForm.MyBtn居宅), "居宅", "yobo")))

        カテゴリ別共通リスト_Clicking(isCancel)
        ' On cancel, both buttons are forced back to the selection the home-care button still
        ' shows, and Option居宅予防 is set again to match.
        If isCancel Then
            If クライアントForm.MyBtn居宅._MyIs選択状態 = False Then
                With クライアントForm.MyBtn居宅
                    ._MyIs選択状態 = False
                    .Refresh()
                End With
                With クライアントForm.MyBtn予防
                    ._MyIs選択状態 = True
                    .Refresh()
                    Option居宅予防 = 2
                End With
            Else
                With クライアントForm.MyBtn予防
                    ._MyIs選択状態 = False
                    .Refresh()
                End With
                With クライアントForm.MyBtn居宅
                    ._MyIs選択状態 = True
                    .Refresh()
                    Option居宅予防 = 1
                End With
            End If
        Else
            ' On acceptance, only the other button is cleared here; Option居宅予防 follows the clicked
            ' button.
            If sender.Equals(クライアントForm.MyBtn居宅) Then
                Dim butnOther As MyButton = クライアントForm.MyBtn予防
                butnOther._MyIs選択状態 = False
                butnOther.Refresh()
                Option居宅予防 = 1
            Else
                Dim butnOther As MyButton = クライアントForm.MyBtn居宅
                butnOther._MyIs選択状態 = False
                butnOther.Refresh()
                Option居宅予防 = 2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs after a home-care/preventive switch.
    ''' </summary>
    Private Sub クライアントForm_btn居宅_予防Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If mIsIgnoreEvent = True Then Return

        ' Clearing the chosen options makes setCombo加減算 rebuild them from the new mode's defaults.
        mサービス種類別選択中オプションList = New String() {}
        setCombo加減算()

        ' Page 1 or below only refreshes the list. Later pages rebuild the user list with
        ' mIs居宅と予防ボタンクリック set for the duration of the call.
        If mPageNo <= 1 Then
            refresh一覧()
        Else

            mIs居宅と予防ボタンクリック = True
            createRiyosyaList(True)
            mIs居宅と予防ボタンクリック = False
        End If
        showその他日付()
    End Sub

    ''' <summary>
    ''' Refills the addition/subtraction combos for the selected service type and the current page,
    ''' keeping each combo on the option chosen for its slot.
    ''' </summary>
    Private Sub setCombo加減算()
        Dim aOldMode As Boolean = mIsIgnoreEvent
        ' Combo changes made here must not trigger handlers, so the flag is forced on and its
        ' previous value restored at the end.
        mIsIgnoreEvent = True

        Dim サービス種類 As Integer = selectedサービス種類ボタン番号()

        Dim サービスList() As Integer = m居宅_サービスList
        Dim offset As Integer = 0
        ' mサービス種類別加減算List holds the home-care entries first and the preventive entries after them.
        ' In preventive mode the type is converted and the index is offset by the length of the
        ' home-care list.
        If 2 = Option居宅予防 Then
            サービス種類 = c請求_基本.Get居宅To予防_サービス種類(サービス種類)
            サービスList = m予防_サービスList
            offset = m居宅_サービスList.Length
        End If

        For i As Integer = 0 To サービスList.Length - 1
            If サービス種類 = サービスList(i) AndAlso Not mサービス種類別加減算List(i + offset) Is Nothing Then
                Dim aList() As cComboData = mサービス種類別加減算List(i + offset)
                ' Defaults are built only when no options are chosen yet, so choices made on other
                ' pages survive page changes.
                If mサービス種類別選択中オプションList Is Nothing OrElse mサービス種類別選択中オプションList.Length = 0 Then
                    ' ReDim takes an upper bound, so the slot count is Max(5, aList.Length). With
                    ' 3 options there are 5 slots and slots 3 and 4 stay empty; with 8 options
                    ' there are 8 slots. This count also sets the total for the page buttons.
                    ReDim mサービス種類別選択中オプションList(Math.Max(4, aList.Length - 1))
                    mページボタン.全個数 = mサービス種類別選択中オプションList.Length
                    For j As Integer = 0 To aList.Length - 1
                        mサービス種類別選択中オプションList(j) = aList(j).内部キー
                    Next
                End If
                ' Each combo shows the next consecutive slot, starting at the first index of the
                ' current page.
                Dim index As Integer = mページボタン.ページ先頭_Index

                For Each cmb As ComboBox In mCmb加減算List
                    With cmb
                        .BeginUpdate()
                        .Items.Clear()
                        ' Index 0 is a blank entry, so option l sits at l+1, and an unmatched slot
                        ' selects the blank.
                        .Items.Add(New cComboData("", ""))
                        Dim selectedIndex As Integer = 0
                        For l As Integer = 0 To aList.Length - 1
                            .Items.Add(aList(l))
                            If index < mサービス種類別選択中オプションList.Length _
                            AndAlso mサービス種類別選択中オプションList(index) = aList(l).内部キー Then
                                selectedIndex = l + 1
                            End If
                        Next
                        ' The selection is set only while the slot index is below the combo's item
                        ' count.
                        If index < .Items.Count Then
                            .SelectedIndex = selectedIndex
                        End If
                        .EndUpdate()
                        index += 1
                    End With
                Next
            End If
        Next
        ' Types 17 and 67 have no addition combos, so all of them are emptied.
        If 17 = サービス種類 OrElse 67 = サービス種類 Then
            For Each cmb As ComboBox In mCmb加減算List
                cmb.Items.Clear()
            Next
        End If
        mIsIgnoreEvent = aOldMode
    End Sub

    ''' <summary>
    ''' After a page change the combos are refilled for the new first slot, and then the list is
    ''' refreshed.
    ''' </summary>
    Private Sub クライアントForm_btnページClick()
        setCombo加減算()
        refresh一覧()
    End Sub

End Class
