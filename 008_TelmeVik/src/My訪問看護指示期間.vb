''' <summary>
''' A user control that holds a visiting-nursing instruction period and a drip-infusion period. Each
''' period has a start and end date box gated by its own checkbox. Ticking or unticking a box
''' enables or disables its dates and, outside data loading, swaps them with private buffers so a
''' re-tick restores them. Preset buttons and an auto-filled drip end derive end dates from the
''' start. Every date or checkbox change is re-raised as _MyValueChanded, and f_Is指示期間OK validates
''' both periods, may fill missing end dates and reports the outcome in a message box.
''' </summary>
Public Class My訪問看護指示期間
    ''' <summary>
    ''' Raised by s_ValueChanged with the child control as sender, so listeners can tell which date
    ''' or checkbox changed.
    ''' </summary>
    Public Event _MyValueChanded(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Read by m_Set期間ボタン状態 and f_Is指示期間OK; it defaults to 通常指示書 (value 0), and changing it does
    ''' not refresh the buttons until m_Set期間ボタン状態 runs again.
    ''' </summary>
    Public m指示書区分 As en訪問看護指示書区分

    Public Enum en訪問看護指示書区分
        通常指示書
        特別指示書
        精神指示書
    End Enum
    ''' <summary>
    ''' Only one state is returned even when several problems are found, and a missing drip start
    ''' overrides any nursing error.
    ''' </summary>
    Public Enum en看護指示期間状態
        OK
        開始日未入力_看護
        開始日未入力_点滴
        時間逆転_看護
        時間逆転_点滴
    End Enum

    Private Property _DateBuf指示期間_開始 As Date    '記録する、しない切り替えで使用する
    Private Property _DateBuf指示期間_終了 As Date    '記録する、しない切り替えで使用する
    Private Property _DateBuf点滴期間_開始 As Date    '記録する、しない切り替えで使用する
    Private Property _DateBuf点滴期間_終了 As Date    '記録する、しない切り替えで使用する
    ''' <summary>
    ''' While True, the checkbox handler neither saves nor restores buffers and leaves drip dates
    ''' uncleared, but still clears nursing dates when that box is unticked.
    ''' </summary>
    Property _IsInvokeData2Screen処理中 As Boolean

    Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        With Me
            ' All four buttons share one handler, which tells them apart by their Text.
            AddHandler .btn二週間_指示期間.Click, AddressOf クライアントForm_期間Click
            AddHandler .btn一ヶ月_指示期間.Click, AddressOf クライアントForm_期間Click
            AddHandler .btn三ヶ月_指示期間.Click, AddressOf クライアントForm_期間Click
            AddHandler .btn六ヶ月_指示期間.Click, AddressOf クライアントForm_期間Click
            ' Handlers run in the order they are added, so the drip end is auto-filled before the
            ' start's change is relayed.
            AddHandler .MyD点滴期間_開始._MyTextChanged, AddressOf クライアントForm_点滴期間changed
            AddHandler .chk訪問看護期間.CheckedChanged, AddressOf クライアントForm_区分CheckedChanged
            AddHandler .chk点滴注射期間.CheckedChanged, AddressOf クライアントForm_区分CheckedChanged

            AddHandler .MyD指示期間_開始._MyTextChanged, AddressOf s_ValueChanged
            AddHandler .MyD指示期間_終了._MyTextChanged, AddressOf s_ValueChanged
            AddHandler .MyD点滴期間_開始._MyTextChanged, AddressOf s_ValueChanged
            AddHandler .MyD点滴期間_終了._MyTextChanged, AddressOf s_ValueChanged
            AddHandler .chk訪問看護期間.CheckedChanged, AddressOf s_ValueChanged
            AddHandler .chk点滴注射期間.CheckedChanged, AddressOf s_ValueChanged
        End With


        ' If every date is empty once the designer has initialised them, all date boxes and
        ' buttons start disabled until a checkbox is ticked.
        If Me.MyD指示期間_開始._My日付 = Nothing AndAlso _
           Me.MyD指示期間_終了._My日付 = Nothing AndAlso _
           Me.MyD点滴期間_開始._My日付 = Nothing AndAlso _
           Me.MyD点滴期間_終了._My日付 = Nothing Then

            Me.MyD指示期間_開始.Enabled = False
            Me.MyD指示期間_終了.Enabled = False
            Me.MyD点滴期間_開始.Enabled = False
            Me.MyD点滴期間_終了.Enabled = False
            Me.btn二週間_指示期間.Enabled = False
            Me.btn一ヶ月_指示期間.Enabled = False
            Me.btn三ヶ月_指示期間.Enabled = False
            Me.btn六ヶ月_指示期間.Enabled = False
        End If

        _DateBuf指示期間_開始 = Nothing
        _DateBuf指示期間_終了 = Nothing
        _DateBuf点滴期間_開始 = Nothing
        _DateBuf点滴期間_終了 = Nothing

    End Sub

    Public Sub s_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent _MyValueChanded(sender, e)
    End Sub

    ''' <summary>
    ''' is点滴Enbled is True only when the sender is a CheckBox whose Name contains 点滴, so nursing
    ''' dates are buffered only for the nursing box and drip dates only for the drip box; a Nothing
    ''' sender counts as the nursing box.
    ''' </summary>
    Public Sub クライアントForm_区分CheckedChanged(sender As Object, e As EventArgs)
        Dim is点滴Enbled As Boolean = False

        If IsNothing(sender) = False Then
            If TypeOf sender Is CheckBox Then
                If InStr(CType(sender, CheckBox).Name, "点滴") > 0 Then
                    is点滴Enbled = True
                Else
                    is点滴Enbled = False
                End If
            End If
        End If

        ' Everything is disabled first, so the final state depends only on the current checkboxes
        ' and not on what was enabled before.
        MyD指示期間_開始.Enabled = False        'とりあえず全てのコントールのEnabledをFalseに
        MyD指示期間_終了.Enabled = False
        MyD点滴期間_開始.Enabled = False
        MyD点滴期間_終了.Enabled = False
        btn二週間_指示期間.Enabled = False
        btn一ヶ月_指示期間.Enabled = False
        btn三ヶ月_指示期間.Enabled = False
        btn六ヶ月_指示期間.Enabled = False

        If Me.chk訪問看護期間.Checked Then
            MyD指示期間_開始.Enabled = True
            MyD指示期間_終了.Enabled = True

            If _IsInvokeData2Screen処理中 = False AndAlso is点滴Enbled = False Then
                Me.MyD指示期間_開始._My日付 = _DateBuf指示期間_開始
                Me.MyD指示期間_終了._My日付 = _DateBuf指示期間_終了
            End If
            ' Only the nursing period has preset buttons, and their availability depends on
            ' m指示書区分.
            m_Set期間ボタン状態()
        Else
            If _IsInvokeData2Screen処理中 = False AndAlso is点滴Enbled = False Then
                _DateBuf指示期間_開始 = Me.MyD指示期間_開始._My日付
                _DateBuf指示期間_終了 = Me.MyD指示期間_終了._My日付
            End If
            Me.MyD指示期間_開始._My日付 = Nothing
            Me.MyD指示期間_終了._My日付 = Nothing

        End If

        If Me.chk点滴注射期間.Checked Then
            MyD点滴期間_開始.Enabled = True
            MyD点滴期間_終了.Enabled = True
            If _IsInvokeData2Screen処理中 = False Then
                If is点滴Enbled = True Then
                    ' Setting the start fires the auto-fill handler, and the next line then
                    ' overwrites its result with the buffered end, so the saved end wins.
                    Me.MyD点滴期間_開始._My日付 = _DateBuf点滴期間_開始
                    Me.MyD点滴期間_終了._My日付 = _DateBuf点滴期間_終了
                End If
            End If
        Else
            ' The drip dates are cleared whenever the drip box is unticked outside data loading,
            ' even when the nursing box was the one toggled.
            If _IsInvokeData2Screen処理中 = False Then
                If is点滴Enbled = True Then
                    _DateBuf点滴期間_開始 = Me.MyD点滴期間_開始._My日付
                    _DateBuf点滴期間_終了 = Me.MyD点滴期間_終了._My日付
                End If
                Me.MyD点滴期間_開始._My日付 = Nothing
                Me.MyD点滴期間_終了._My日付 = Nothing
            End If
        End If

    End Sub

    ''' <summary>
    ''' An empty start (Date.MinValue) becomes today first. The two-week preset uses a day offset of
    ''' 13, and the month presets shift by 1, 3 or 6 months and then by -1 day. Taking the helpers'
    ''' offsets as days and months, a start of 1 April gives 14 April or 30 April.
    ''' </summary>
    Private Sub クライアントForm_期間Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With Me
            If Date.MinValue = .MyD指示期間_開始._My日付 Then .MyD指示期間_開始._My日付 = fc.d日付関係.当日()
            Select Case CType(sender, Button).Text
                Case "２週間"
                    .MyD指示期間_終了._My日付 = fc.d日付関係.翌日または前日(.MyD指示期間_開始._My日付, 13)
                Case "１ヶ月"
                    .MyD指示期間_終了._My日付 = fc.d日付関係.翌日または前日(fc.d日付関係.翌月または前月(.MyD指示期間_開始._My日付, 1), -1)
                Case "３ヶ月"
                    .MyD指示期間_終了._My日付 = fc.d日付関係.翌日または前日(fc.d日付関係.翌月または前月(.MyD指示期間_開始._My日付, 3), -1)
                Case "６ヶ月"
                    .MyD指示期間_終了._My日付 = fc.d日付関係.翌日または前日(fc.d日付関係.翌月または前月(.MyD指示期間_開始._My日付, 6), -1)
                ' Button text that matches none of these full-width labels leaves the end
                ' unchanged, although the start may already have been set to today.
                Case Else
            End Select
        End With

    End Sub

    ''' <summary>
    ''' Any non-empty drip start replaces the end with the start plus an offset of 6, discarding a
    ''' manually typed end.
    ''' </summary>
    Private Sub クライアントForm_点滴期間changed(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me
            If Date.MinValue = .MyD点滴期間_開始._My日付 Then Exit Sub

            .MyD点滴期間_終了._My日付 = fc.d日付関係.翌日または前日(.MyD点滴期間_開始._My日付, 6)
        End With
    End Sub

    ''' <summary>
    ''' When the nursing start is disabled, nothing changes here, so the buttons keep whatever state
    ''' the toggle handler left.
    ''' </summary>
    Sub m_Set期間ボタン状態()
        If MyD指示期間_開始.Enabled = True Then
            If en訪問看護指示書区分.特別指示書 = m指示書区分 Then
                btn二週間_指示期間.Enabled = True
                btn一ヶ月_指示期間.Enabled = False
                btn三ヶ月_指示期間.Enabled = False
                btn六ヶ月_指示期間.Enabled = False
            Else
                btn二週間_指示期間.Enabled = True
                btn一ヶ月_指示期間.Enabled = True
                btn三ヶ月_指示期間.Enabled = True
                btn六ヶ月_指示期間.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Dates are cleared before the boxes are unticked. The buffers are then emptied as well,
    ''' so nothing old comes back on the next tick.
    ''' </summary>
    Public Sub ClearData()
        Me.MyD指示期間_開始._My日付 = Nothing
        Me.MyD指示期間_終了._My日付 = Nothing
        Me.MyD点滴期間_開始._My日付 = Nothing
        Me.MyD点滴期間_終了._My日付 = Nothing
        Me.chk訪問看護期間.Checked = False
        Me.chk点滴注射期間.Checked = False
        _DateBuf指示期間_開始 = Nothing
        _DateBuf指示期間_終了 = Nothing
        _DateBuf点滴期間_開始 = Nothing
        _DateBuf点滴期間_終了 = Nothing
    End Sub

    ''' <summary>
    ''' Errors collect in wk_msg and auto-fill notices in wk_msg2. Any end date filled in before an
    ''' error is found stays filled, even though its notice is then not shown.
    ''' </summary>
    Function f_Is指示期間OK() As en看護指示期間状態
        Dim wk_msg As String, wk_msg2 As String
        Dim ret As en看護指示期間状態 = en看護指示期間状態.OK
        wk_msg = ""
        wk_msg2 = ""

        Dim mes As String = ""
        If m指示書区分 = en訪問看護指示書区分.特別指示書 Then
            mes = "特別看護指示期間"
        ElseIf m指示書区分 = en訪問看護指示書区分.精神指示書 Then
            mes = "指示期間"
        Else
            mes = "訪問看護指示期間"
        End If

        If Me.chk訪問看護期間.Checked Then      '訪問看護が指定されている場合'
            If isNullDate(Me.MyD指示期間_開始._My日付) Then
                wk_msg += mes & "の開始日が設定されていません。" & vbCrLf
                ret = en看護指示期間状態.開始日未入力_看護
            End If

            ' The end date is examined only when the start is present.
            If en看護指示期間状態.OK = ret Then
                If isNullDate(Me.MyD指示期間_終了._My日付) Then


                    If m指示書区分 = en訪問看護指示書区分.特別指示書 Then
                        Me.MyD指示期間_終了._My日付 = fc.d日付関係.翌日または前日(Me.MyD指示期間_開始._My日付, 13)        '開始日の二週間後
                        wk_msg2 += mes & "の終了日が未設定のため、開始日の二週間後に設定しました。"
                    Else
                        Me.MyD指示期間_終了._My日付 = fc.d日付関係.翌日または前日(fc.d日付関係.翌月または前月(Me.MyD指示期間_開始._My日付, 1), -1)     '一ヶ月後
                        wk_msg2 += mes & "の終了日が未設定のため、開始日の一ヶ月後に設定しました。"
                    End If
                    wk_msg2 += vbCrLf & mes & "：" & fc.d日付関係.和暦YMD(Me.MyD指示期間_開始._My日付, False) & "～" & fc.d日付関係.和暦YMD(Me.MyD指示期間_終了._My日付, False)

                Else
                    ' A start equal to the end is accepted; only a start strictly after the end is
                    ' an error.
                    If Me.MyD指示期間_開始._My日付 > Me.MyD指示期間_終了._My日付 Then
                        wk_msg += mes & "の[開始日]が[終了日]よりも未来の日付を指定しています。" & vbCrLf
                        ret = en看護指示期間状態.時間逆転_看護
                    End If
                End If
            End If
        End If

        If Me.chk点滴注射期間.Checked Then
            If isNullDate(Me.MyD点滴期間_開始._My日付) Then
                wk_msg += "点滴指示期間の開始日を設定されていません。"
                ret = en看護指示期間状態.開始日未入力_点滴
            End If

            ' ret is shared, so a nursing error also skips the drip end check and any drip
            ' reversal goes unreported.
            If en看護指示期間状態.OK = ret Then
                If isNullDate(Me.MyD点滴期間_終了._My日付) Then
                    Me.MyD点滴期間_終了._My日付 = fc.d日付関係.翌日または前日(Me.MyD点滴期間_開始._My日付, 6)        '一週間後
                    wk_msg2 += "点滴指示期間の終了日が未設定のため、開始日の一週間後に設定しました。"
                    wk_msg2 += vbCrLf & "点滴指示期間：" & fc.d日付関係.和暦YMD(Me.MyD点滴期間_開始._My日付, False) & "～" & fc.d日付関係.和暦YMD(Me.MyD点滴期間_終了._My日付, False)

                Else
                    If Me.MyD点滴期間_開始._My日付 > Me.MyD点滴期間_終了._My日付 Then
                        wk_msg += "点滴指示期間の[開始日]が[終了日]よりも未来の日付を指定しています。" & vbCrLf
                        ret = en看護指示期間状態.時間逆転_点滴
                    End If
                End If
            End If
        End If

        ' Errors take precedence, and notices are shown only when the result is OK.
        If en看護指示期間状態.OK <> ret Then
            MsgBox(wk_msg)
        Else
            If "" <> wk_msg2 Then
                MsgBox(wk_msg2)
            End If
        End If

        Return ret
    End Function

End Class
