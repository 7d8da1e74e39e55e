' Handles dropping a service-type button onto the schedule screen and turns the drop into a new
' provisional schedule. set座標_開始_btnドラッグ中サービス種類 lays a floating copy over the pressed button and
' records its caption, a type number and a small-multifunction sub-kind, and btnドラッグ中サービス種類_Paint
' draws that copy. On MouseUp the handler builds a schedule, places it from the floating copy when
' mIsDragInView is set, and converts the type for support-level care. It then adds the schedule to
' the weekly or monthly view, asks for a concrete service through dialogs for some types, and
' passes it to the view's double-click handler. A cancelled dialog sends the schedule to
' サービス種類吹き出し_Closed for deletion instead. The same shared fields carry state from drag start to
' drop: mSyuruiFocusNo, m小規模多機能サービス種別 and mIsDrag中の小規模多機能_宿泊スケジュール.
Option Strict Off
Option Explicit On

Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本



#Region " Dragの制御 "

    ''' <summary>
    ''' Ends a drag and runs the creation flow. The weekly view returns right after its own dialogs.
    ''' The monthly and provider-sheet views fall through to the dialog block after the Select.
    ''' </summary>
    Private Sub btnドラッグ中サービス種類_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnドラッグ中サービス種類.MouseUp
        Dim b As Boolean
        btnドラッグ中サービス種類.Visible = False
        ' The drop flag is copied before the field is reset, so this call reads it while the next
        ' drag starts clean.
        b = mIsDragInView
        mIsDragInView = False
        ' Delete is the default follow-up after a cancel; every cancel branch below sets it again
        ' before calling サービス種類吹き出し_Closed.
        Me.m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.削除する

        Dim is定期巡回連携算定 As Boolean
        Dim isStation連携算定 As Boolean

        Dim sd As c表示用スケジュール_共通
        Dim clickObjサービス種類 As Integer
        clickObjサービス種類 = mSyuruiFocusNo
        Dim clickObjサービス種類_Int As Integer

        Dim 表示すべき請求年月 As Date = fc.d日付関係.当日()
        ' The date never falls before the billing month. While viewing a later month, the first of
        ' that month is used instead of today.
        If 表示すべき請求年月 < m請求計算情報.請求年月_月初 Then 表示すべき請求年月 = m請求計算情報.請求年月_月初

        ' The number taken from the button name is passed as text, and the start and end are the
        ' same moment; later steps set the real times.
        sd = c表示用スケジュール_共通.Create仮作成_表示用スケジュール(CStr(clickObjサービス種類), Me.mSelected利用者Key, "", CDate(fc.d日付関係.西暦YMDHMS(表示すべき請求年月)), CDate(fc.d日付関係.西暦YMDHMS(表示すべき請求年月)), "")
        sd.Isサービス種類ボタンのクリックによる新規作成 = True

        Dim s要介護度 As String
        s要介護度 = Me.m請求計算情報.保険証情報.月末の要介護度

        ' This tests the type stored on sd, which the support-level conversion further down does
        ' not change.
        If 73 = fc.ToInt(sd.対象_サービス種類, False) OrElse 75 = fc.ToInt(sd.対象_サービス種類, False) Then
            If mIsDrag中の小規模多機能_宿泊スケジュール Then
                sd.Is小規模多機能_宿泊スケジュール = True
            End If
        End If
        If 13 = fc.ToInt(sd.対象_サービス種類, False) OrElse 63 = fc.ToInt(sd.対象_サービス種類, False) Then
            If mIsDrag中の医療訪問看護_スケジュール Then
                sd.サービスコード = c月間スケジュール13_訪問看護.Code医療_訪問看護情報提供療養費
            End If
        End If

        ' A drop inside the view turns the floating button's rectangle into view-relative
        ' coordinates. Otherwise the rectangle is empty and the dates are cleared, and later
        ' helpers check the start date with mAdo.isNullDate before they use it.
        If b Then
            sd.left = btnドラッグ中サービス種類.Left - Me.mViewLeft
            sd.top = btnドラッグ中サービス種類.Top - Me.mViewTop
            sd.width = btnドラッグ中サービス種類.Width
            sd.height = btnドラッグ中サービス種類.Height
        Else
            sd.left = 0
            sd.top = 0
            sd.width = 0
            sd.height = 0

            sd.サービス開始日時 = Nothing
            sd.サービス終了日時 = Nothing
        End If

        If fc.Is小規模多機能版_認証済み Then
            If Me.mView表示形式 = en.View表示形式.月間 Then
                ' This runs after positioning because the care level is looked up for the day
                ' under sd's pixel position.
                s要介護度 = Me.m請求計算情報.保険証情報.要介護リスト(Me.クライアントForm.My月間_スケジュールビュー1.Calcドット数To日付(sd).Day)
            End If
        End If

        ' If the care level text contains "支援", the number is mapped to its preventive
        ' counterpart. Only the local number changes, not sd.
        If InStr(s要介護度, "支援") > 0 Then
            clickObjサービス種類 = c請求_基本.Get居宅To予防_サービス種類(clickObjサービス種類)
        End If

        ' This copy is used for the default-height lookup. It may be remapped from the
        ' colour-button number to a real service type, while clickObjサービス種類 keeps driving the
        ' dialog choice.
        clickObjサービス種類_Int = clickObjサービス種類

        If fc.Is小規模多機能版_認証済み Then
            If m小規模多機能サービス種別 <> en.小規模多機能サービス種別.未定義 Then
                ' With small-multifunction enabled, a button such as "btn種類_73_21" gives focus
                ' number 21. That number maps to the overnight sub-kind, which also sets the
                ' overnight flag on the next lines.
                sd.小規模多機能_サービス種別 = c共通_各サービス.小規模多機能.予定管理色サービス種類To小規模多機能サービス種別(clickObjサービス種類)
                clickObjサービス種類_Int = c共通_各サービス.小規模多機能.予定管理色サービス種類Toサービス種類(clickObjサービス種類)
                sd.Is小規模多機能_宿泊スケジュール = (sd.小規模多機能_サービス種別 = en.小規模多機能サービス種別.宿泊)
            End If
        End If

        sd.Isボタン_状態 = en.ボタン_状態.選択中

        is定期巡回連携算定 = ("" <> mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(13)).詳細_訪問看護_医療_ステーションコード)
        isStation連携算定 = Not mCashManager.f_Find訪問看護_定期巡回連携あり() Is Nothing

        If PropIni.IsDebug_訪問看護_定期巡回 Then
            With mCashManager.Get利用者情報(Me.mSelected利用者Key)
                Dim list As List(Of cデータ_利用者_医療保険_被保) = .GetHokensyoInf_IryoN(Me.m請求計算情報.請求年月_月末)
                If (list Is Nothing) OrElse (list.Count = 0) Then
                    Dim listK As List(Of cデータ_利用者_医療保険_公費) = .GetKohiInf_IryoN(Me.m請求計算情報.請求年月_月末, Date.MinValue, 190001)  'リスト取得
                    If (listK Is Nothing) OrElse (listK.Count = 0) Then
                        'ないならば
                        is定期巡回連携算定 = False
                    End If
                End If
            End With
        Else
            is定期巡回連携算定 = False
            isStation連携算定 = False
        End If

        ' The provider-sheet view adds nothing to a view list; it goes straight to the dialogs
        ' after the Select.
        Select Case mView表示形式
            Case en.View表示形式.週間
                With クライアントForm.My週間ビュー1
                    ' The schedule is added before any dialog is shown, so a later cancel has to
                    ' route sd through サービス種類吹き出し_Closed.
                    ._My表示ViewManager.表示用スケジュールリスト.Add(sd)
                    If b Then
                        ' Times are recomputed from pixels only after a real drop, because an
                        ' empty rectangle would give meaningless times.
                        .Calcドット数To時間()
                        .Refresh()
                    Else
                    End If
                End With
                If clickObjサービス種類 = 73 OrElse 75 = clickObjサービス種類 Then
                    If Not fc.Is小規模多機能版_認証済み Then
                        Using dlg As New dlg地域密着型サービス種類選択
                        With dlg
                            .radio72_認知症対応型通所介護.Checked = True
                            If clickObjサービス種類 = 71 Then
                                .radio71_夜間対応型訪問介護.Enabled = False
                            End If
                            Dim wk As Integer
                            ' Swaps the vertical positions of the 76 and 77 radio buttons in the
                            ' dialog.
                            wk = .radio76_定期巡回随時訪問介護看護.Top
                            .radio76_定期巡回随時訪問介護看護.Top = .radio77_複合型サービス.Top
                            .radio77_複合型サービス.Top = wk
                            ' On cancel, the return value and deletion mode are set and sd is
                            ' stored as the balloon data before Closed runs.
                            If .ShowDialog(Me.クライアントForm) = Windows.Forms.DialogResult.Cancel Then
                                Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.Cancel
                                Me.m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.削除する
                                Me.m吹き出し表示用データ = sd
                                Me.サービス種類吹き出し_Closed(Run.サービス種類吹き出し_スケジュールデータ)
                                Exit Sub
                            End If
                            If .radio71_夜間対応型訪問介護.Checked Then
                                sd.対象_サービス種類 = "71.夜間対応型訪問介護"
                            ElseIf .radio72_認知症対応型通所介護.Checked Then
                                sd.対象_サービス種類 = "72.認知症対応型通所介護"
                            ElseIf .radio73_小規模多機能型居宅介護.Checked Then
                                sd.対象_サービス種類 = "73.小規模多機能型居宅介護"
                            ElseIf .radio76_定期巡回随時訪問介護看護.Checked Then
                                sd.対象_サービス種類 = c請求_基本.Getサービス種類名称(76, en.Getサービス種類名称_オプション.番号つき)
                                ' Choice 76 also derives the end time from the start time.
                                s_set定期巡回_デフォルトサービス終了時間(sd)
                            ElseIf .radio77_複合型サービス.Checked Then
                                sd.対象_サービス種類 = c請求_基本.Getサービス種類名称(77, en.Getサービス種類名称_オプション.番号つき)
                            End If
                        End With
                        End Using
                    End If
                ElseIf 13 = clickObjサービス種類 OrElse 63 = clickObjサービス種類 Then
                    ' Visiting nursing types ask which insurance variant applies; the helper may
                    ' decide without a dialog.
                    Dim buka As c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別 = f_select訪問看護サービスBy選択ダイアログ(sd)
                    If c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.キャンセル = buka Then
                        Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.Cancel
                        Me.m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.削除する
                        Me.m吹き出し表示用データ = sd
                        サービス種類吹き出し_Closed(Run.サービス種類吹き出し_スケジュールデータ)
                        Exit Sub
                    Else
                        sd._p吹き出し_訪問看護_サービス別 = buka
                    End If
                End If
                ' The weekly flow ends here by opening the schedule through the weekly
                ' double-click handler.
                Call クライアントForm_DoubleClick週間スケジュール(Nothing, sd)
                Exit Sub
            Case en.View表示形式.月間
                If fc.Is小規模多機能版_認証済み Then
                    Dim oneHeight As Integer = Me.クライアントForm.My月間_スケジュールビュー1._MyTimeHeight
                    ' The height is half of one row height times the 30-minute units. With a
                    ' 240-minute default the units are 8, so a 20-pixel row gives 20*8/2 = 80.
                    sd.height = CInt(oneHeight * Me.GetDefaultHeight_サービス種類(clickObjサービス種類_Int) / 2)

                End If
                ' Period, overnight, period-type medical nursing and initial-addition schedules go
                ' to the short-stay and welfare-equipment view; all other schedules go to the main
                ' monthly view.
                If sd.Is期間あり_スケジュール OrElse sd.Is小規模多機能_宿泊スケジュール OrElse sd.Is医療訪問看護_期間あり_スケジュール OrElse sd.小規模多機能_サービス種別 = en.小規模多機能サービス種別.初期加算 Then
                    With クライアントForm.My月間_短期系_福祉用具ビュー1
                        ._My表示ViewManager.表示用スケジュールリスト.Add(sd)
                        .Calcドット数To時間()
                        .Refresh()
                    End With
                Else
                    With クライアントForm.My月間_スケジュールビュー1
                        ._My表示ViewManager.表示用スケジュールリスト.Add(sd)
                        .Calcドット数To時間()
                        .Refresh()
                    End With
                End If
                If mIsDrag中の小規模多機能_宿泊スケジュール Then
                    sd.Is小規模多機能_宿泊スケジュール = True
                End If
                ' The overnight flag is reapplied here and then reset, so the next drag starts
                ' clean.
                mIsDrag中の小規模多機能_宿泊スケジュール = False

            Case en.View表示形式.提供票

        End Select

        ' The monthly and provider-sheet views reach this point, and these dialogs mirror the
        ' weekly ones.
        If 73 = clickObjサービス種類 OrElse 75 = clickObjサービス種類 Then
            If Not fc.Is小規模多機能版_認証済み Then
                Using dlg月間 As New dlg地域密着型サービス種類選択
                With dlg月間
                    .radio72_認知症対応型通所介護.Checked = True
                    Dim wk月間 As Integer
                    wk月間 = .radio76_定期巡回随時訪問介護看護.Top
                    .radio76_定期巡回随時訪問介護看護.Top = .radio77_複合型サービス.Top
                    .radio77_複合型サービス.Top = wk月間
                    If .ShowDialog(Me.クライアントForm) = Windows.Forms.DialogResult.Cancel Then
                        Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.Cancel
                        Me.m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.削除する
                        Me.m吹き出し表示用データ = sd
                        Me.サービス種類吹き出し_Closed(Run.サービス種類吹き出し_スケジュールデータ)
                        Exit Sub
                    End If
                    If .radio71_夜間対応型訪問介護.Checked Then
                        sd.対象_サービス種類 = c請求_基本.Getサービス種類名称(71, en.Getサービス種類名称_オプション.番号つき)
                    ElseIf .radio72_認知症対応型通所介護.Checked Then
                        sd.対象_サービス種類 = c請求_基本.Getサービス種類名称(72, en.Getサービス種類名称_オプション.番号つき)
                    ElseIf .radio73_小規模多機能型居宅介護.Checked Then
                        sd.対象_サービス種類 = c請求_基本.Getサービス種類名称(73, en.Getサービス種類名称_オプション.番号つき)
                    ElseIf .radio76_定期巡回随時訪問介護看護.Checked Then
                        sd.対象_サービス種類 = c請求_基本.Getサービス種類名称(76, en.Getサービス種類名称_オプション.番号つき)
                        s_set定期巡回_デフォルトサービス終了時間(sd)
                    ElseIf .radio77_複合型サービス.Checked Then
                        sd.対象_サービス種類 = c請求_基本.Getサービス種類名称(77, en.Getサービス種類名称_オプション.番号つき)
                    End If
                End With
                End Using
            End If
        ElseIf 38 = clickObjサービス種類 OrElse 39 = clickObjサービス種類 Then
            Using dlg短期 As New dlg短期利用サービス種類選択
            With dlg短期
                .radio38_GH.Checked = True
                If 39 = clickObjサービス種類 Then
                    ' For 39, the facility options are disabled unless the insurance card switches
                    ' between home and preventive care mid-month.
                    If Not Me.m請求計算情報.保険証情報.Is月途中_居宅_予防 Then
                        .radio27_特定施設.Enabled = False
                        .radio28_地域密着型特定施設.Enabled = False
                    End If
                End If
                If .ShowDialog(Me.クライアントForm) = Windows.Forms.DialogResult.Cancel Then
                    Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.Cancel
                    Me.m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.削除する
                    Me.m吹き出し表示用データ = sd
                    Me.サービス種類吹き出し_Closed(Run.サービス種類吹き出し_スケジュールデータ)
                    Exit Sub
                End If
                If .radio38_GH.Checked Then
                    sd.対象_サービス種類 = c請求_基本.Getサービス種類名称(38, en.Getサービス種類名称_オプション.番号つき)
                ElseIf .radio27_特定施設.Checked Then
                    sd.対象_サービス種類 = c請求_基本.Getサービス種類名称(27, en.Getサービス種類名称_オプション.番号つき)
                ElseIf .radio28_地域密着型特定施設.Checked Then
                    sd.対象_サービス種類 = c請求_基本.Getサービス種類名称(28, en.Getサービス種類名称_オプション.番号つき)
                End If
            End With
            End Using
        ElseIf 13 = clickObjサービス種類 OrElse 63 = clickObjサービス種類 Then
            Dim buka月間 As c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別 = f_select訪問看護サービスBy選択ダイアログ(sd)
            If buka月間 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.キャンセル Then
                Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.Cancel
                Me.m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.削除する
                Me.m吹き出し表示用データ = sd
                Me.サービス種類吹き出し_Closed(Run.サービス種類吹き出し_スケジュールデータ)
                Exit Sub
            End If
            sd._p吹き出し_訪問看護_サービス別 = buka月間
        End If

        ' With the combined-service edition, 73 is always recorded as 77, overriding any earlier
        ' choice.
        If 73 = clickObjサービス種類 AndAlso fc.Is複合型サービス版_認証済み Then
            sd.対象_サービス種類 = c請求_基本.Getサービス種類名称(77, en.Getサービス種類名称_オプション.番号つき)
        End If
        ' The monthly and provider-sheet flows both finish through the monthly double-click
        ' handler.
        Call クライアントForm_DoubleClick月間スケジュール(Nothing, sd)
    End Sub

    ''' <summary>
    ''' Sets the end time to the start plus the configured default minutes for type 76; for example,
    ''' 10:00 plus 20 minutes gives 10:20. It does nothing when the start date is null.
    ''' </summary>
    Private Sub s_set定期巡回_デフォルトサービス終了時間(ByVal sd As c表示用スケジュール_共通)
        If mAdo.isNullDate(sd.サービス開始日時) Then Exit Sub
        Dim iDefaultTimeは12 As Integer = mCashManager.m初期値情報.定期巡回_76_デフォルト分数
        sd.サービス終了日時 = DateAdd(DateInterval.Minute, mCashManager.m初期値情報.定期巡回_76_デフォルト分数, sd.サービス開始日時)
    End Sub

    ''' <summary>
    ''' Decides whether a visiting-nursing drop is long-term-care, medical or regular-round. Clear
    ''' cases return without a dialog; otherwise, or when Shift is held, a dialog is shown.
    ''' Returning キャンセル makes callers delete the schedule.
    ''' </summary>
    Private Function f_select訪問看護サービスBy選択ダイアログ(ByVal argスケジュール As c表示用スケジュール_共通) As c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別

        ' The medical-link flag starts true when the own nursing office has a station code. The
        ' checks that follow may override it.
        Dim is医療機関連携 As Boolean = ("" <> mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(13)).詳細_訪問看護_医療_ステーションコード)


        Dim isステーション連携 As Boolean = (mCashManager.f_Find訪問看護_定期巡回連携あり() IsNot Nothing)

        ' In provision mode, the station-link flag comes from the own office's facility setting
        ' instead, and only when an office key exists.
        If Me.Is提供モード = True Then
            If mCashManager.認証適用後のサービス種類別自社FK_事業所List(13) <> "" Then
                Dim 自社事業所ChasheDR As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(13))
                isステーション連携 = 自社事業所ChasheDR.詳細_訪問看護_施設区分_定期巡回随時訪問介護看護事業所と連携
            End If
        End If

        Dim riyoCashe As cCashRiyosya = mCashManager.Get利用者情報(Me.mSelected利用者Key)

        If mView表示形式 = en.View表示形式.週間 Then
            ' The weekly view bases the medical link solely on whether medical insurance covers
            ' the whole month.
            If Me.m請求計算情報_医療._医療保険証開始状態 = c医療_請求_利用者情報.医療保険証開始状態.通月 Then
                is医療機関連携 = True
            Else
                is医療機関連携 = False
            End If
        Else
            Dim list As List(Of cデータ_利用者_医療保険_被保) = riyoCashe.GetHokensyoInf_IryoN(Me.m請求計算情報.請求年月_月末)
            ' The other views clear the medical link when the user has neither a medical insurance
            ' card nor a public-expense entry at month end.
            If (list Is Nothing) OrElse (list.Count = 0) Then
                Dim listK As List(Of cデータ_利用者_医療保険_公費) = riyoCashe.GetKohiInf_IryoN(Me.m請求計算情報.請求年月_月末, Date.MinValue, 190001)
                If (listK Is Nothing) OrElse (listK.Count = 0) Then
                    is医療機関連携 = False
                End If
            End If
        End If

        Dim is定期巡回利用者 As Boolean = isステーション連携 And riyoCashe.Is定期巡回の利用者

        ' Holding Shift skips the automatic choice. For example, a regular-round user with no
        ' medical link and a valid card gets 定期巡回用 without a dialog.
        If Not My.Computer.Keyboard.ShiftKeyDown Then
            ' Combinations that match none of these four branches fall through to the dialog.
            If (is定期巡回利用者) And Not (is医療機関連携) And Not (Me.m請求計算情報.Is保険証期限切れ) Then
                Return c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.定期巡回用
            ElseIf (Not is定期巡回利用者) And (is医療機関連携) And (Me.m請求計算情報.Is保険証期限切れ) Then
                Return c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.医療保険用
            ElseIf (Not is定期巡回利用者) And (Me.m請求計算情報_医療._医療保険証開始状態 = c医療_請求_利用者情報.医療保険証開始状態.月途中開始) And (Me.m請求計算情報.Is保険証期限切れ) Then
                Return c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.医療保険用
            ElseIf (Not is定期巡回利用者) And Not (is医療機関連携) And Not (Me.m請求計算情報.Is保険証期限切れ) Then
                Return c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.介護保険用
            End If
        End If

        Using dlgKango As New dlg訪問看護サービス選択_介護と医療
        With dlgKango
            ' The dialog is told whether the user is a regular-round user.
            .is定期巡回 = is定期巡回利用者
            If .ShowDialog(Me.クライアントForm) = Windows.Forms.DialogResult.Cancel Then
                Return c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.キャンセル
            End If
            If .selected選択サービス = dlg訪問看護サービス選択_介護と医療.選択サービス.医療 Then
                Return c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.医療保険用
            End If
            If .selected選択サービス = dlg訪問看護サービス選択_介護と医療.選択サービス.介護 Then
                If is定期巡回利用者 Then
                    Dim Is要支援者 As Boolean = False
                    ' The weekly view uses the card's preventive flag. Otherwise the care level on
                    ' the schedule's start day is checked for "要支援", or the preventive flag is
                    ' used when there is no start date.
                    If (mView表示形式 = en.View表示形式.週間) And m請求計算情報.保険証情報.Is予防 Then
                        Is要支援者 = True
                    Else
                        If mAdo.isNullDate(argスケジュール.サービス開始日時) Then
                            Is要支援者 = Me.m請求計算情報.保険証情報.Is予防
                        Else
                            Is要支援者 = 0 < InStr(Me.m請求計算情報.保険証情報.要介護リスト(argスケジュール.サービス開始日時.Day), "要支援")
                        End If
                    End If
                    If Is要支援者 Then
                        ' Support-level users cannot take regular-round nursing, so a message is
                        ' shown and キャンセル is returned, which deletes the schedule.
                        MsgBox("要支援利用者は定期巡回型訪問看護は利用できません。" & vbCrLf & "利用者基本情報のご利用サービスを見直してください。")
                        Return c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.キャンセル
                    Else
                        Return c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.定期巡回用
                    End If
                End If
                Return c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.介護保険用
            End If
            ' Any selection other than medical or care falls back to long-term-care insurance.
            Return c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.介護保険用
        End With
        End Using
    End Function

    ''' <summary>
    ''' Draws the floating button. The calendar view gets a flat opaque face with matching shadows;
    ''' other views get a semi-transparent face with opaque shadows in the colours of the focused
    ''' type.
    ''' </summary>
    Private Sub btnドラッグ中サービス種類_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles btnドラッグ中サービス種類.Paint
        Dim g As Graphics = e.Graphics
        Dim x As Integer = 0
        Dim y As Integer = 0
        Dim width As Integer = btnドラッグ中サービス種類.Width
        Dim height As Integer = btnドラッグ中サービス種類.Height
        Dim g3D As xData.g3D_Data
        g3D = New xData.g3D_Data
        If mView表示形式 = en.View表示形式.カレンダー Then
            g3D.表面色 = PropIni.SS_FaceColor(mSyuruiFocusNo, en.定義_透明度.不透明, False)
            g3D.暗影色 = g3D.表面色
            g3D.明影色 = g3D.表面色
        Else
            g3D.表面色 = PropIni.SS_FaceColor(mSyuruiFocusNo, en.定義_透明度.半透明, False)
            g3D.暗影色 = PropIni.SS_DarkShadowColor(mSyuruiFocusNo, en.定義_透明度.不透明, False)
            g3D.明影色 = PropIni.SS_BrightShadowColor(mSyuruiFocusNo, en.定義_透明度.不透明, False)
        End If
        g3D.文字色 = Color.Black
        g3D.文字列 = mSyuruiCaption
        g3D.文字表示位置 = en.表示位置.センタリング
        Call fc.gグラフィック関係.draw3Dボタン(g, x, y, x + width - 1, y + height - 1, g3D)

        ' The caption is drawn a second time from x = 2. Captions starting with "GH", or exactly
        ' three characters long, are shifted 6 pixels further right to x = 8.
        x = 2
        If "GH" = Mid(g3D.文字列, 1, 2) Then
            x += 6
        ElseIf 3 = Len(g3D.文字列) Then
            x += 6
        End If
        Call fc.gグラフィック関係.draw文字列(g, x, 3, g3D.文字列)

    End Sub

    ''' <summary>
    ''' Starts a drag by copying the pressed button's position, size and caption onto the floating
    ''' button. The floating button is brought to the front and shown.
    ''' </summary>
    Private Sub set座標_開始_btnドラッグ中サービス種類(ByVal iBtnサービス種類 As MyButton, ByVal isOn As Boolean)
        With btnドラッグ中サービス種類
            .BringToFront()
            .Location = iBtnサービス種類.Location
            .Size = iBtnサービス種類.Size
            .Visible = True
            mSyuruiCaption = iBtnサービス種類._My文字列
            mSaveCaption = mSyuruiCaption
            ' The type number is the last two characters of the button name; for example,
            ' "btn種類_73_15" yields 15.
            mSyuruiFocusNo = fc.ToInt(Mid(iBtnサービス種類.Name, Len(iBtnサービス種類.Name) - 1), False)
            System.Diagnostics.Debug.Print("------------------------- ドラッグ中 ボタン：" & iBtnサービス種類._My文字列)
            If fc.Is小規模多機能版_認証済み Then
                ' Only these five button names get a small-multifunction sub-kind. All other
                ' names, and every name without that edition, leave it undefined, which MouseUp
                ' treats as no remapping.
                Select Case iBtnサービス種類.Name
                    Case "btn種類_73_15" : m小規模多機能サービス種別 = en.小規模多機能サービス種別.通所
                    Case "btn種類_73_11" : m小規模多機能サービス種別 = en.小規模多機能サービス種別.訪問
                    Case "btn種類_73_13" : m小規模多機能サービス種別 = en.小規模多機能サービス種別.複合型サービス_訪問看護
                    Case "btn種類_73_21" : m小規模多機能サービス種別 = en.小規模多機能サービス種別.宿泊
                    Case "btn種類_73_73" : m小規模多機能サービス種別 = en.小規模多機能サービス種別.初期加算
                    Case Else : m小規模多機能サービス種別 = en.小規模多機能サービス種別.未定義
                End Select

            Else
                m小規模多機能サービス種別 = en.小規模多機能サービス種別.未定義

            End If
            mSyuruiFaceColor = Color.White
        End With
    End Sub

    ''' <summary>
    ''' Returns the default length of a service type in 30-minute units. Unlisted types use 240
    ''' minutes, which gives 8. The division rounds with CInt, so 90 gives 3 and 45 gives 2 (1.5
    ''' rounds to even).
    ''' </summary>
    Private Function GetDefaultHeight_サービス種類(ByVal iサービス種類 As Integer) As Integer
        Dim iDefaultTimeは30 As Integer = 240

        Select Case iサービス種類
            Case 11, 61 : iDefaultTimeは30 = mCashManager.m初期値情報.訪問介護_11_デフォルト分数
            Case 12, 62 : iDefaultTimeは30 = mCashManager.m初期値情報.訪問入浴_12_デフォルト分数
            Case 13, 63 : iDefaultTimeは30 = mCashManager.m初期値情報.訪問看護_13_デフォルト分数
            Case 14, 64 : iDefaultTimeは30 = mCashManager.m初期値情報.訪問リハ_14_デフォルト分数
            Case 15, 65 : iDefaultTimeは30 = mCashManager.m初期値情報.通所介護_15_デフォルト分数
            Case 16, 66 : iDefaultTimeは30 = mCashManager.m初期値情報.通所介護_16_デフォルト分数
            Case 71 : iDefaultTimeは30 = mCashManager.m初期値情報.夜間訪問_71_デフォルト分数
            Case 72, 74 : iDefaultTimeは30 = mCashManager.m初期値情報.認知通所_72_デフォルト分数
            ' Without the small-multifunction edition, or with any sub-kind not listed, 73 uses
            ' its general default minutes.
            Case 73
                If fc.Is小規模多機能版_認証済み Then
                    Select Case m小規模多機能サービス種別
                        Case en.小規模多機能サービス種別.通所 : iDefaultTimeは30 = mCashManager.m初期値情報.小規模_73_通所_デフォルト時間
                        Case en.小規模多機能サービス種別.訪問 : iDefaultTimeは30 = mCashManager.m初期値情報.小規模_73_訪問_デフォルト時間
                        Case en.小規模多機能サービス種別.複合型サービス_訪問看護 : iDefaultTimeは30 = mCashManager.m初期値情報.複合型_77_看護_デフォルト時間
                        Case Else : iDefaultTimeは30 = mCashManager.m初期値情報.小規模_73_デフォルト分数
                    End Select
                Else
                    iDefaultTimeは30 = mCashManager.m初期値情報.小規模_73_デフォルト分数
                End If
            ' For 75 only the day and visit sub-kinds have their own values; the rest use the 73
            ' default.
            Case 75
                If fc.Is小規模多機能版_認証済み Then
                    Select Case m小規模多機能サービス種別
                        Case en.小規模多機能サービス種別.通所 : iDefaultTimeは30 = mCashManager.m初期値情報.小規模_75_通所_デフォルト時間
                        Case en.小規模多機能サービス種別.訪問 : iDefaultTimeは30 = mCashManager.m初期値情報.小規模_75_訪問_デフォルト時間
                        Case Else : iDefaultTimeは30 = mCashManager.m初期値情報.小規模_73_デフォルト分数
                    End Select
                Else
                    iDefaultTimeは30 = mCashManager.m初期値情報.小規模_73_デフォルト分数
                End If
            Case 31, 34 : iDefaultTimeは30 = mCashManager.m初期値情報.居宅療養_31_デフォルト分数
            Case 76 : iDefaultTimeは30 = mCashManager.m初期値情報.定期巡回_76_デフォルト分数
        End Select

        GetDefaultHeight_サービス種類 = CInt(iDefaultTimeは30 / 30)

    End Function

#End Region

#Region " サービス提供事業所別の表示設定 "

    ''' <summary>
    ''' Under a debug setting, double-clicking an office in the unit list toggles it as the
    ''' preferred office on the provider sheet.
    ''' </summary>
    Private Sub クライアントForm_事業所別単位数リストDoubleClick(ByVal Index As Integer, ByRef clickObj As cComboData)
        If PropIni.IsDebug提供票画面_指定事業所優先表示 Then
            If Me.m事業所別_表示用単位数リスト IsNot Nothing Then
                Dim sNewFK_事業所 As String = Me.m事業所別_表示用単位数リスト(Index).FK_事業所番号
                ' Double-clicking the office already preferred clears the choice, but only when
                ' billing data with a provider-sheet list exists.
                If m提供票_指定表示優先事業所_FK_事業所 = sNewFK_事業所 Then
                    '既に表示中の事業所だったら、クリア
                    If Me.m請求計算情報 IsNot Nothing AndAlso Me.m請求計算情報.表示印刷用_提供票リスト IsNot Nothing Then
                        Me.m提供票_指定表示優先事業所_FK_事業所 = ""
                    End If
                Else
                    '新しい事業所だったら
                    Me.m提供票_指定表示優先事業所_FK_事業所 = sNewFK_事業所
                End If

                ' In the provider-sheet view, billing is recalculated and the sheet is redrawn
                ' from the top. The list is refreshed in every view.
                If mView表示形式 = en.View表示形式.提供票 Then
                    Me.calc請求計算(True)
                    Me.クライアントForm.Myビュー_提供票1._MyTopOfIndex = 0
                    Me.dispView提供票(Nothing)
                End If
                Me.クライアントForm.lst事業所別_単位数.Refresh()
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Always returns the user information list, whatever the selected tab or category.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function
End Class
