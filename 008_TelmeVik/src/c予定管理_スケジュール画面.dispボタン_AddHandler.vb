' Drives the schedule screen's control layer. It recolours, enables and repositions the
' service-type buttons, switches between the weekly, monthly, provision-sheet and calendar views,
' keeps the weekly and monthly scroll positions in step, and connects form events to this class's
' handlers. dispボタン_サービス種類 works out each button's state from four inputs: the selected user key,
' the result-mode status fields, the product and mode flags in fc, and which service-type slots in
' mCashManager's office list are non-empty. View switching sets mView表示形式 and Run.PageNo, then
' redraws the buttons and the main view. AddHandler_Sub wires the handlers, and
' AddHandler_Focusイベント adds its focus handlers at most once, guarded by mIsAdded_Focusイベント.
Option Strict Off
Option Explicit On

Imports TelmeVik.ClsSql
Imports FirstCare
Imports FirstCare.Functions

Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本


    ''' <summary>
    ''' Walks the service-type buttons by index and reads the matching entries of the parallel lists
    ''' mサービス種類居宅_List, mサービス種類予防_List and mサービス種類LabelList, so all three must be at least as long
    ''' as mサービス種類ボタンList. For each button it decides the type code, colours, enabled state, label
    ''' visibility and selection mark. In some modes it also swaps which toggle button occupies a
    ''' shared slot on the form.
    ''' </summary>
    Private Sub dispボタン_サービス種類()

        With クライアントForm

            Dim i As Integer
            Dim Btn As MyButton
            Dim w_サービス種類 As Integer
            Dim 利用者keyがある As Boolean
            Dim 提供票_月間_週間併設_自己優先 As Boolean
            Dim Is休所指定 As Boolean
            Dim 月間_週間併設_自己上限額優先 As Boolean
            Dim 予定管理_同一サービス種類_複数配置 As Boolean
            Dim 背景色 As System.Drawing.Color
            For i = 0 To mサービス種類ボタンList.Length - 1
                Btn = mサービス種類ボタンList(i)
                w_サービス種類 = mサービス種類居宅_List(i)

                利用者keyがある = (mSelected利用者Key <> "")
                ' In result (実績) mode, a user with neither a care nor a medical monthly status
                ' recorded is treated as having no key, so every button ends up disabled.
                If Is実績 AndAlso m請求計算情報.DB月単位情報_実績.XX_状態 = "" AndAlso m請求計算情報_医療.DB月単位情報_実績.状態 = "" Then
                    利用者keyがある = False
                End If

                提供票_月間_週間併設_自己優先 = False
                Is休所指定 = False
                月間_週間併設_自己上限額優先 = False

                If Not fc.Is小規模多機能版_認証済み _
                    AndAlso fc.Isサービス提供モード Then

                    ' Slot 72 or 74 being present while 71 and 76 are both empty sets
                    ' 提供票_月間_週間併設_自己優先. For example, slots {72} give True and slots {72, 76} give
                    ' False.
                    If (mCashManager.認証適用後のサービス種類別自社FK_事業所List(72) <> "") _
                        OrElse (mCashManager.認証適用後のサービス種類別自社FK_事業所List(74) <> "") Then

                        If (mCashManager.認証適用後のサービス種類別自社FK_事業所List(71) = "") _
                            AndAlso (mCashManager.認証適用後のサービス種類別自社FK_事業所List(76) = "") Then

                            提供票_月間_週間併設_自己優先 = True
                        End If


                    End If

                    ' Is休所指定 is True only when 71 is the sole non-empty slot among 71, 72, 74 and
                    ' 76. It later decides whether btn種類_71 replaces btn種類_73 or btn種類_23.
                    If (mCashManager.認証適用後のサービス種類別自社FK_事業所List(72) = "") _
                            AndAlso (mCashManager.認証適用後のサービス種類別自社FK_事業所List(74) = "") _
                            AndAlso (mCashManager.認証適用後のサービス種類別自社FK_事業所List(76) = "") _
                        AndAlso (mCashManager.認証適用後のサービス種類別自社FK_事業所List(71) <> "") Then


                        Is休所指定 = True
                    End If
                    ' In the same way, 76 being the sole non-empty slot of the four sets this
                    ' flag.
                    If (mCashManager.認証適用後のサービス種類別自社FK_事業所List(72) = "") _
                            AndAlso (mCashManager.認証適用後のサービス種類別自社FK_事業所List(74) = "") _
                            AndAlso (mCashManager.認証適用後のサービス種類別自社FK_事業所List(76) <> "") _
                        AndAlso (mCashManager.認証適用後のサービス種類別自社FK_事業所List(71) = "") Then


                        月間_週間併設_自己上限額優先 = True
                    End If

                End If

                予定管理_同一サービス種類_複数配置 = False


                ' With small-multifunction certification, a 73 or 75 button takes its type from
                ' the last two characters of its name: btn種類_73_21 gives 21 and btn種類_73_73 gives
                ' 73. The colours, the weekly-view rule and the selection mark below then use that
                ' code.
                If fc.Is小規模多機能版_認証済み AndAlso (w_サービス種類 = 73 Or w_サービス種類 = 75) Then
                    w_サービス種類 = fc.ToInt(Mid(Btn.Name, Btn.Name.Length - 1), False)

                    Select Case w_サービス種類
                        Case 73
                            ' Only the exact name btn種類_73_73 counts as a multiple placement for
                            ' 73, whereas any reparsed 21 counts.
                            If Btn.Name = "btn種類_73_73" Then
                                予定管理_同一サービス種類_複数配置 = True
                            End If
                        Case 21
                            予定管理_同一サービス種類_複数配置 = True
                    End Select
                End If


                背景色 = PropIni.SS_FaceColor(w_サービス種類, en.定義_透明度.不透明, False)
                Dim 縁取り下色 As System.Drawing.Color = PropIni.SS_DarkShadowColor(w_サービス種類, en.定義_透明度.不透明, False)
                Dim 縁取り上色 As System.Drawing.Color = PropIni.SS_BrightShadowColor(w_サービス種類, en.定義_透明度.不透明, False)

                ' In calendar view the button is disabled, but its disabled colours are set to the
                ' type's own colours, so it keeps its type colour rather than a plain greyed face.
                If mView表示形式 = en.View表示形式.カレンダー Then
                    'カレンダー用stripのサービス種類表示ボタンを常に無効にする
                    Btn.Enabled = False
                    Btn._My無効_表面色 = 背景色
                    Btn._My無効_左上枠色 = 縁取り下色
                    Btn._My無効_右下枠色 = 縁取り上色
                    Btn._My無効_文字色 = System.Drawing.Color.FromArgb(160, 160, 160)

                    ' Type 13 also controls the 療養費明細情報 button, but only while that button is
                    ' visible.
                    If w_サービス種類 = 13 _
                        AndAlso クライアントForm.btn_療養費明細情報.Visible = True Then
                        クライアントForm.btn_療養費明細情報.Enabled = False
                    End If
                Else
                    Dim bln人 As Boolean
                    ' bln人 is True when the office list has an entry for this index's care (居宅) or
                    ' prevention (予防) type. It reads mサービス種類居宅_List(i) rather than w_サービス種類, so a
                    ' reparsed code does not change the lookup.
                    bln人 = (mCashManager.認証適用後のサービス種類別自社FK_事業所List(mサービス種類居宅_List(i)) <> "") _
                        OrElse (mCashManager.認証適用後のサービス種類別自社FK_事業所List(mサービス種類予防_List(i)) <> "")

                    ' With the composite-service certification, slot 77 alone decides bln人 and
                    ' overrides the result above.
                    If fc.Is複合型サービス版_認証済み Then
                        bln人 = (mCashManager.認証適用後のサービス種類別自社FK_事業所List(77) <> "")
                    End If
                    ' In service-provision mode, buttons 76, 72 and 71 act as toggles. When their
                    ' slot is present, each forces bln人 to True and takes over the position of
                    ' another button, which is hidden.
                    If fc.Isサービス提供モード Then
                        '訪問看護トグルボタン用
                        If 76 = w_サービス種類 _
                            Then

                            ' Button 76 takes over btn種類_73's place, copying both Left and Top.
                            If mCashManager.認証適用後のサービス種類別自社FK_事業所List(76) <> "" Then
                                bln人 = True
                                クライアントForm.btn種類_73.Visible = False
                                クライアントForm.btn種類_76.Visible = True
                                クライアントForm.btn種類_76.Left = クライアントForm.btn種類_73.Left
                                クライアントForm.btn種類_76.Top = クライアントForm.btn種類_73.Top
                            End If
                        End If

                        '訪問看護療養トグルボタン用
                        If 72 = w_サービス種類 Then

                            If mCashManager.認証適用後のサービス種類別自社FK_事業所List(72) <> "" _
                                OrElse mCashManager.認証適用後のサービス種類別自社FK_事業所List(74) <> "" Then

                                bln人 = True
                                ' When the self-priority flag holds or slot 76 is empty, btn種類_72
                                ' replaces btn種類_73, copying only Left and keeping its own Top.
                                ' Otherwise it takes btn種類_38's full location and 38 is hidden.
                                If 提供票_月間_週間併設_自己優先 _
                                    OrElse (mCashManager.認証適用後のサービス種類別自社FK_事業所List(76) = "") Then

                                    クライアントForm.btn種類_73.Visible = False
                                    クライアントForm.btn種類_72.Visible = True
                                    クライアントForm.btn種類_72.Left = クライアントForm.btn種類_73.Left
                                Else
                                    クライアントForm.btn種類_38.Visible = False
                                    クライアントForm.btn種類_72.Visible = True
                                    クライアントForm.btn種類_72.Location = クライアントForm.btn種類_38.Location
                                End If
                            End If

                        End If

                        '看護小規模トグルボタン用
                        If 71 = w_サービス種類 Then

                            If (mCashManager.認証適用後のサービス種類別自社FK_事業所List(71) <> "") Then

                                bln人 = True
                                ' If 71 is the only slot present, btn種類_71 replaces btn種類_73;
                                ' otherwise it takes over btn種類_23's location.
                                If Is休所指定 Then

                                    クライアントForm.btn種類_73.Visible = False
                                    クライアントForm.btn種類_71.Visible = True
                                    クライアントForm.btn種類_71.Left = クライアントForm.btn種類_73.Left
                                Else
                                    クライアントForm.btn種類_23.Visible = False
                                    クライアントForm.btn種類_71.Visible = True
                                    クライアントForm.btn種類_71.Location = クライアントForm.btn種類_23.Location
                                End If
                            End If

                        End If
                    ElseIf fc.Is居宅支援モード Then
                        If 73 = w_サービス種類 Then

                            If 提供票_月間_週間併設_自己優先 Then
                                クライアントForm.btn種類_73.Visible = True
                                クライアントForm.btn種類_72.Visible = False
                            End If

                            If 提供票_月間_週間併設_自己優先 Then
                                クライアントForm.btn種類_73.Visible = True
                                クライアントForm.btn種類_71.Visible = False
                            End If

                        End If
                    End If

                    利用者keyがある = 利用者keyがある AndAlso (fc.Is居宅支援モード OrElse bln人)
                    ' A button is usable only with a user key and, outside care-support mode, an
                    ' office entry (bln人). Without that in service-provision mode, the disabled
                    ' look becomes a flat white face with a grey lower-right border.
                    If 利用者keyがある = False _
                        AndAlso fc.Isサービス提供モード Then

                        背景色 = Color.White
                        縁取り下色 = Color.White
                        縁取り上色 = Color.FromArgb(160, 160, 160)
                    End If
                    ' Disabled borders put the dark shadow at the upper-left and the bright one at
                    ' the lower-right; the normal-state borders set below use the reverse.
                    Btn.Enabled = 利用者keyがある
                    Btn._My無効_表面色 = 背景色
                    Btn._My無効_左上枠色 = 縁取り下色
                    Btn._My無効_右下枠色 = 縁取り上色
                    Btn._My無効_文字色 = System.Drawing.Color.FromArgb(160, 160, 160)

                    ' Types 17, 21, 22, 23 and 38 and multiple-placement buttons cannot be used in
                    ' weekly view. For example, btn種類_21 in weekly view is disabled, while
                    ' btn種類_73_21 under small-multifunction certification is re-enabled below when
                    ' a user key exists.
                    If w_サービス種類 = 17 OrElse w_サービス種類 = 21 OrElse w_サービス種類 = 22 _
                        OrElse w_サービス種類 = 23 OrElse w_サービス種類 = 38 _
                        OrElse 予定管理_同一サービス種類_複数配置 Then

                        Btn.Enabled = 利用者keyがある AndAlso mView表示形式 <> en.View表示形式.週間
                        If 予定管理_同一サービス種類_複数配置 AndAlso 21 = w_サービス種類 Then
                            If 利用者keyがある Then
                                Btn.Enabled = True
                            End If
                        End If
                    End If

                    ' The label at the same index is shown only while its button is enabled.
                    mサービス種類LabelList(i).Visible = Btn.Enabled

                    Btn._My通常_左上枠色 = 縁取り上色
                    Btn._My通常_右下枠色 = 縁取り下色
                    ' Selection compares the possibly reparsed code, so btn種類_73_21 shows as
                    ' selected when mサービス種類 is 21.
                    Btn._MyIs選択状態 = (w_サービス種類 = mサービス種類)

                    ' Outside calendar view, the 療養費明細情報 button follows the same user-key result
                    ' as the type-13 button, again only while it is visible.
                    If w_サービス種類 = 13 _
                        AndAlso クライアントForm.btn_療養費明細情報.Visible = True Then
                        クライアントForm.btn_療養費明細情報.Enabled = 利用者keyがある
                    End If
                End If

                ' Refresh repaints the button at once, so the new colours and selection mark
                ' appear during this pass.
                Btn.Refresh()

                Btn = Nothing
            Next
        End With
    End Sub

    ''' <summary>
    ''' Shared click handler for the four view buttons. The view is chosen by a substring of the
    ''' sender's name, checked in the order 週間, 月間, 提供票, カレ, and Run.PageNo is set to 0 through 3 to
    ''' match. A name that matches none leaves the mode unchanged but still triggers the redraw.
    ''' </summary>
    Private Sub クライアントForm_Set表示形式_モード(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim Btn As MyButton = CType(sender, MyButton)

        If InStr(Btn.Name, "週間") > 0 Then
            Run.PageNo = 0
            mView表示形式 = en.View表示形式.週間

        ElseIf InStr(Btn.Name, "月間") > 0 Then
            Run.PageNo = 1
            mView表示形式 = en.View表示形式.月間

        ElseIf InStr(Btn.Name, "提供票") > 0 Then
            Run.PageNo = 2
            mView表示形式 = en.View表示形式.提供票
            ' Switching to the provision sheet reruns the billing calculation only when a
            ' preferred office for that sheet has been set.
            If m提供票_指定表示優先事業所_FK_事業所 <> "" Then
                Call calc請求計算(True)
            End If
        ElseIf InStr(Btn.Name, "カレ") > 0 Then
            Run.PageNo = 3
            mView表示形式 = en.View表示形式.カレンダー

        End If

        ' Button states are redrawn first, and mIsNeedRefreshView is set before dispViewMain runs,
        ' so the view call sees the refresh request for the new mode.
        Call dispボタン_View表示形式()
        mIsNeedRefreshView = True
        dispViewMain()
    End Sub

    ''' <summary>
    ''' Scroll handler for the activity list. It converts the row index into a top hour for the
    ''' active view, repaints the 24-hour gauge, redraws that view, and copies the position to the
    ''' other view so that switching views keeps a similar hour in sight.
    ''' </summary>
    Private Sub クライアントForm_ビュー_行スクロール(ByVal sender As System.Object, ByVal topIndex As Integer)

        Select Case mView表示形式
            Case en.View表示形式.週間
                ' Weekly rows are halved and CInt rounds halves to even, so topIndex 5 gives 2 and
                ' topIndex 7 gives 4. The monthly top is then capped at 8, so a weekly top of 10
                ' leaves the monthly top at 8.
                mView週間_Top時間 = CInt(topIndex / 2)
                クライアントForm.picゲージ_24時間.Refresh()

                Call dispView週間(クライアントForm.My週間ビュー1._My表示ViewManager.表示用スケジュールリスト)
                mView月間_Top時間 = System.Math.Min(8, mView週間_Top時間)

            Case en.View表示形式.月間
                ' The monthly top is the row index capped at 8 (topIndex 12 gives 8) and is copied
                ' unchanged to the weekly top. Other view modes ignore the scroll.
                mView月間_Top時間 = System.Math.Min(8, topIndex)
                クライアントForm.picゲージ_24時間.Refresh()

                Call dispView月間(クライアントForm.My月間_スケジュールビュー1._My表示ViewManager.表示用スケジュールリスト)
                mView週間_Top時間 = mView月間_Top時間

        End Select
    End Sub
    ''' <summary>
    ''' Redraws the monthly short-stay and welfare-equipment view from its current schedule list;
    ''' topIndex is not used.
    ''' </summary>
    Private Sub クライアントForm_短期系と福祉用具の行スクロール(ByVal sender As System.Object, ByVal topIndex As Integer)

        Call dispView月間_短期系と福祉用具(クライアントForm.My月間_スケジュールビュー1._My表示ViewManager.表示用スケジュールリスト)

    End Sub
    ''' <summary>
    ''' Connects form events to this class's handlers. AddHandler does not check for existing
    ''' subscriptions, so calling this twice would make each handler run twice per event.
    ''' </summary>
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化

        ' All four view buttons share one handler, which tells them apart by name.
        AddHandler クライアントForm.btn表示形式_週間._MyClick, AddressOf クライアントForm_Set表示形式_モード
        AddHandler クライアントForm.btn表示形式_月間._MyClick, AddressOf クライアントForm_Set表示形式_モード
        AddHandler クライアントForm.btn表示形式_カレンダー._MyClick, AddressOf クライアントForm_Set表示形式_モード
        AddHandler クライアントForm.btn表示形式_提供票._MyClick, AddressOf クライアントForm_Set表示形式_モード

        ' Every service-type button, including the btn種類_73_xx variants, shares one click handler
        ' and one focus handler, so the sender is the only thing that identifies the button.
        AddHandler クライアントForm.btn種類_11._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_11._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_12._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_12._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_13._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_13._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン

        AddHandler クライアントForm.btn種類_14._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_14._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_15._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_15._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_16._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_16._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_17._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_17._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン

        AddHandler クライアントForm.btn種類_21._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_21._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_22._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_22._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_23._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_23._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_38._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_38._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン

        AddHandler クライアントForm.btn種類_31._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_31._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン

        AddHandler クライアントForm.btn種類_72._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_72._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_71._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_71._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_73._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_73._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン

        AddHandler クライアントForm.btn種類_99._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_99._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン

        AddHandler クライアントForm.btn種類_73_73._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_73_73._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_73_11._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_73_11._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_73_15._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_73_15._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_73_21._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_73_21._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_73_13._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_73_13._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン

        AddHandler クライアントForm.btn種類_76._MyClick, AddressOf Me.クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_76._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン

        AddHandler クライアントForm.picゲージ_24時間.Paint, AddressOf disp時間ゲージ
        AddHandler クライアントForm.pic曜日_日付ゲージ.Paint, AddressOf disp曜日_日付ゲージ
        AddHandler クライアントForm.pic計画活動_提供回数.Paint, AddressOf disp計画活動_提供回数タイトル
        AddHandler クライアントForm.pic月間_日単位.Paint, AddressOf disp月間_日単位タイトル

        ' Vertical scrolls of the activity list drive the weekly/monthly top-hour sync, while the
        ' short-stay list has its own redraw handler.
        AddHandler クライアントForm.lst週間活動_提供回数._MyListVScrollChange, AddressOf クライアントForm_ビュー_行スクロール
        AddHandler クライアントForm.lst月間_短期系_福祉用具._MyListVScrollChange, AddressOf Me.クライアントForm_短期系と福祉用具の行スクロール

        AddHandler クライアントForm.chk計画書参照.CheckedChanged, AddressOf Me.クライアントForm_chk計画書または実績またはプラン参照_CheckedChanged
        AddHandler クライアントForm.btn表示形式_カレンダー._MyPainting, AddressOf Me.クライアントForm_btn表示形式_カレンダーPainting

        ' The weekly view's delete event reuses the monthly delete handler.
        AddHandler クライアントForm.My週間ビュー1._MyDel, AddressOf Me.クライアントForm_Delete月間スケジュール
        AddHandler クライアントForm.My週間ビュー1._MyClick, AddressOf Me.クライアントForm_Click週間スケジュール
        AddHandler クライアントForm.My週間ビュー1._MyDoubleClick, AddressOf Me.クライアントForm_DoubleClick週間スケジュール
        AddHandler クライアントForm.My週間ビュー1._MyChanged, AddressOf Me.クライアントForm_Changed週間スケジュール
        AddHandler クライアントForm.My週間ビュー1._MyWheel, AddressOf Me.クライアントForm_Wheel週間スケジュール


        AddHandler クライアントForm.My月間_スケジュールビュー1._MyDel, AddressOf Me.クライアントForm_Delete月間スケジュール
        AddHandler クライアントForm.My月間_スケジュールビュー1._MyClick, AddressOf Me.クライアントForm_Click月間スケジュール
        AddHandler クライアントForm.My月間_スケジュールビュー1._MyDoubleClick, AddressOf Me.クライアントForm_DoubleClick月間スケジュール
        AddHandler クライアントForm.My月間_スケジュールビュー1._MyFocus, AddressOf Me.クライアントForm_Focus月間スケジュール
        AddHandler クライアントForm.My月間_スケジュールビュー1._MyWheel, AddressOf Me.クライアントForm_Wheel月間スケジュール
        AddHandler クライアントForm.My月間_スケジュールビュー1._MyChanged, AddressOf Me.クライアントForm_Changed月間スケジュール

        ' The short-stay and welfare-equipment view shares the monthly click, delete,
        ' double-click, focus and change handlers and differs only in its wheel handler.
        AddHandler クライアントForm.My月間_短期系_福祉用具ビュー1._MyClick, AddressOf Me.クライアントForm_Click月間スケジュール
        AddHandler クライアントForm.My月間_短期系_福祉用具ビュー1._MyDel, AddressOf Me.クライアントForm_Delete月間スケジュール
        AddHandler クライアントForm.My月間_短期系_福祉用具ビュー1._MyDoubleClick, AddressOf Me.クライアントForm_DoubleClick月間スケジュール
        AddHandler クライアントForm.My月間_短期系_福祉用具ビュー1._MyFocus, AddressOf Me.クライアントForm_Focus月間スケジュール
        AddHandler クライアントForm.My月間_短期系_福祉用具ビュー1._MyWheel, AddressOf Me.クライアントForm_Wheel短期系_福祉用具スケジュール
        AddHandler クライアントForm.My月間_短期系_福祉用具ビュー1._MyChanged, AddressOf Me.クライアントForm_Changed月間スケジュール

        ' The provision sheet has its own delete, wheel, heading and day-button handlers,
        ' including a Clicking event raised before the day click, but shares the monthly focus
        ' handler.
        AddHandler クライアントForm.Myビュー_提供票1._MyDelTeikyohyo, AddressOf Me.クライアントForm_Delete提供票スケジュール

        AddHandler クライアントForm.Myビュー_提供票1._MyFocus, AddressOf Me.クライアントForm_Focus月間スケジュール

        AddHandler クライアントForm.Myビュー_提供票1._MyWheel, AddressOf Me.クライアントForm_Wheel提供票スケジュール

        AddHandler クライアントForm.Myビュー_提供票1._MyClick, AddressOf Me.クライアントForm_Click提供票_見出し
        AddHandler クライアントForm.Myビュー_提供票1._MyDayClick, AddressOf Me.クライアントForm_Click提供票_日付ボタン
        AddHandler クライアントForm.Myビュー_提供票1._MyDayClicking, AddressOf Me.クライアントForm_Click提供票_日付ボタン_クリック直前


        AddHandler クライアントForm.Myビュー_月間_カレンダー1._MyClick, AddressOf Me.クライアントForm_Click月間スケジュール

        AddHandler クライアントForm.lst種類別_月間スケジュール._MyListClicking, AddressOf Me.クライアントForm_月間スケジュールリストClicking
        AddHandler クライアントForm.lst種類別_月間スケジュール._MyListClick, AddressOf Me.クライアントForm_月間スケジュールリストClick
        AddHandler クライアントForm.lst種類別_月間スケジュール._MyListDoubleClick, AddressOf Me.クライアントForm_月間スケジュールリストDoubleClick
        AddHandler クライアントForm.lst種類別_月間スケジュール._MyPainting, AddressOf Me.クライアントForm_月間スケジュールリストPainting

        AddHandler クライアントForm.lst事業所別_単位数._MyListClick, AddressOf Me.クライアントForm_事業所別単位数リストClick
        AddHandler クライアントForm.lst事業所別_単位数._MyListDoubleClick, AddressOf Me.クライアントForm_事業所別単位数リストDoubleClick
        AddHandler クライアントForm.lst事業所別_単位数._MyPainting, AddressOf Me.クライアントForm_事業所別単位数リストPainting

        ' The four self-pay priority buttons and the four limit buttons each share a single
        ' handler per group.
        AddHandler クライアントForm.btn自費優先1._MyClick, AddressOf Me.クライアントForm_btn自費優先_ボタン_Click
        AddHandler クライアントForm.btn自費優先2._MyClick, AddressOf Me.クライアントForm_btn自費優先_ボタン_Click
        AddHandler クライアントForm.btn自費優先3._MyClick, AddressOf Me.クライアントForm_btn自費優先_ボタン_Click
        AddHandler クライアントForm.btn自費優先4._MyClick, AddressOf Me.クライアントForm_btn自費優先_ボタン_Click

        AddHandler クライアントForm.btn制限給付1._MyClick, AddressOf Me.クライアントForm_btn制限給付_ボタン_Click
        AddHandler クライアントForm.btn制限給付2._MyClick, AddressOf Me.クライアントForm_btn制限給付_ボタン_Click
        AddHandler クライアントForm.btn制限給付3._MyClick, AddressOf Me.クライアントForm_btn制限給付_ボタン_Click
        AddHandler クライアントForm.btn制限給付4._MyClick, AddressOf Me.クライアントForm_btn制限給付_ボタン_Click
        AddHandler クライアントForm.lst週間活動_提供回数._MyPainting, AddressOf Me.クライアントForm_活動状況_回数リストPainting

        ' Each plan-status button gets both a Clicking handler and a Click handler.
        AddHandler クライアントForm.btn状態_試算._MyClicking, AddressOf Me.クライアントForm_btnプラン状態_Clicking
        AddHandler クライアントForm.btn状態_暫定._MyClicking, AddressOf Me.クライアントForm_btnプラン状態_Clicking
        AddHandler クライアントForm.btn状態_確定._MyClicking, AddressOf Me.クライアントForm_btnプラン状態_Clicking

        AddHandler クライアントForm.btn状態_試算._MyClick, AddressOf Me.クライアントForm_btnプラン状態_Click
        AddHandler クライアントForm.btn状態_暫定._MyClick, AddressOf Me.クライアントForm_btnプラン状態_Click
        AddHandler クライアントForm.btn状態_確定._MyClick, AddressOf Me.クライアントForm_btnプラン状態_Click

        AddHandler クライアントForm.btn保存.Click, AddressOf Me.クライアントForm_btn保存_Click
        AddHandler クライアントForm.btnプランの一括削除.Click, AddressOf Me.クライアントForm_btnプランのクリア_Click
        AddHandler クライアントForm.btn自費優先順位のクリア.Click, AddressOf Me.クライアントForm_btn自費優先設定_Click

        Dim w_Chk As System.Windows.Forms.CheckBox
        ' Only the checkboxes already in m実施チェックボックス_List at this point are wired; any added later
        ' get no handler.
        For Each w_Chk In m実施チェックボックス_List
            AddHandler w_Chk.CheckedChanged, AddressOf Me.クライアントForm_chk実施チェック_CheckedChanged
        Next

        AddHandler クライアントForm.btn実績からプラン.Click, AddressOf Me.クライアントForm_btn実績からプラン_Click
        AddHandler mChk実回数を表示.CheckedChanged, AddressOf Me.クライアントForm_chk実績回数を表示_CheckedChanged

        AddHandler クライアントForm.LinkLabel1.LinkClicked, AddressOf Me.クライアントForm_LinkClicked_単位数の説明

        ' Further wiring is handed to AddHandler_Sub_Welnolio at the end.
        Me.AddHandler_Sub_Welnolio()
    End Sub
    ''' <summary>
    ''' Adds the focus handlers for the monthly, short-stay and provision-sheet views and the
    ''' service-type buttons. Once mIsAdded_Focusイベント is set, later calls do nothing, which keeps
    ''' this method from stacking its own subscriptions.
    ''' </summary>
    Private Sub AddHandler_Focusイベント()

        If mIsAdded_Focusイベント Then Exit Sub
        AddHandler クライアントForm.My月間_スケジュールビュー1._MyFocus, AddressOf Me.クライアントForm_Focus月間スケジュール
        AddHandler クライアントForm.My月間_短期系_福祉用具ビュー1._MyFocus, AddressOf Me.クライアントForm_Focus月間スケジュール

        AddHandler クライアントForm.Myビュー_提供票1._MyFocus, AddressOf Me.クライアントForm_Focus月間スケジュール

        AddHandler クライアントForm.btn種類_11._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_12._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_13._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン

        AddHandler クライアントForm.btn種類_14._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_15._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_16._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_17._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン

        AddHandler クライアントForm.btn種類_21._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_22._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_23._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_31._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_38._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン

        AddHandler クライアントForm.btn種類_72._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_71._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン

        AddHandler クライアントForm.btn種類_73._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン

        AddHandler クライアントForm.btn種類_99._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン

        AddHandler クライアントForm.btn種類_73_73._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_73_11._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_73_15._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_73_21._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        AddHandler クライアントForm.btn種類_73_13._MyFocus, AddressOf Me.クライアントForm_Focusサービス種類_ボタン
        mIsAdded_Focusイベント = True

    End Sub

End Class
