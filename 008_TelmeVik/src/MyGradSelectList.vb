''' <summary>
''' Shows a scrolling list of cComboData rows, each drawn on a MyButton control on Panel1 beside
''' VScrollBar1. A button whose Tag holds row number n shows List item VScrollBar1.Value + n − 1, so
''' scrolling only changes which items the fixed buttons display. repositioning creates or removes
''' row buttons when the size or row metrics change, refreshScrollBar sizes the scroll range after
''' list edits, and Refresh pushes text, selection and colors into every button. A click runs
''' ComMyButton_BeforeClick, which raises _MyListClicking and sets the in-click flag, then
''' ComMyButton_Click, which clears the flag, marks the row selected and raises _MyListClick or
''' _MyListDoubleClick. BeginUpdate and EndUpadte bracket bulk edits so repaints and scroll events
''' are held back until the end.
''' </summary>
Public Class MyGradSelectList
    ''' <summary>
    ''' setMyButton appends the row number to this prefix to name each generated button, for example
    ''' "MyButton3".
    ''' </summary>
    Private BUTTON_NAME As String = "MyButton"
    ''' <summary>
    ''' Vertical gap in pixels between rows. It is added to the row height to get each row's pitch,
    ''' so a row's top is (row − 1) * (height + gap).
    ''' </summary>
    Private m行間 As Integer = 0
    ''' <summary>
    ''' Height of each row button in pixels. repositioning also uses it to decide how many rows fit
    ''' in the scroll bar's height.
    ''' </summary>
    Private m行の高さ As Integer = 17
    ''' <summary>
    ''' Number of visible row buttons, computed by repositioning. refreshScrollBar uses it as
    ''' LargeChange, and the ListIndex setter uses it to limit its search to the visible window.
    ''' </summary>
    Private m行数 As Integer = 0
    Private m行頭Index As Integer
    ''' <summary>
    ''' ListAdd, ListInsert and ListDel resize the scroll bar after each change; editing this list
    ''' directly does not, and neither path repaints the buttons.
    ''' </summary>
    Public List As List(Of cComboData) = New List(Of cComboData)
    ''' <summary>
    ''' Set True by ComMyButton_BeforeClick and cleared by ComMyButton_Click or by a cancelled
    ''' click. While it is True, the ListIndex setter ignores every in-range value.
    ''' </summary>
    Private mIsDisable_Between_Clicking_And_Click As Boolean  'ｸﾘｯｸ中判定でクリックが無効にする
    ''' <summary>
    ''' Absolute index into List of the selected item, or -1 when nothing is selected. It is not a
    ''' button number.
    ''' </summary>
    Private mListIndex As Integer = -1
    Private mIsEnableWheel As Boolean = False
    ''' <summary>
    ''' Set by BeginUpdate and cleared by EndUpadte. While it is True, Refresh, the scroll
    ''' ValueChanged handler and both paint handlers return at once.
    ''' </summary>
    Private mIsNoInvalidateFlag As Boolean = False
    '通常
    ''' <summary> 通常時文字色 </summary>
    Private mTextColor As System.Drawing.Color = System.Drawing.Color.Black
    ''' <summary> 通常時表面明色 </summary>
    Private mFaceBrightColor As System.Drawing.Color = System.Drawing.Color.FromArgb(249, 253, 255)
    ''' <summary> 通常時表面暗色 </summary>
    Private mFaceDarkColor As System.Drawing.Color = System.Drawing.Color.FromArgb(233, 237, 241)
    ''' <summary> 通常時左上枠色 </summary>
    Private mBrightShadowColor As System.Drawing.Color = System.Drawing.Color.White
    ''' <summary> 通常時右下枠色 </summary>
    Private mDarkShadowColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 187, 187, 187)

    '選択中
    ''' <summary> 選択中時文字色 </summary>
    Private mSelectedTextColor As System.Drawing.Color = System.Drawing.Color.White
    ''' <summary> 選択中時表面色 </summary>
    Private mSelectedFaceColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 136, 136, 136)
    ''' <summary> 選択中時左上枠色 </summary>
    Private mSelectedBrightShadowColor As System.Drawing.Color = System.Drawing.Color.Black
    ''' <summary> 選択中時右下枠色 </summary>
    Private mSelectedDarkShadowColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 136, 136, 136)

    'フォーカス
    ''' <summary> フォーカス時文字色 </summary>
    Private mFocusTextColor As System.Drawing.Color = System.Drawing.Color.Black
    ''' <summary> フォーカス時表面色 </summary>
    Private mFocusFaceColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 220, 220, 220)
    ''' <summary> フォーカス時左上枠色 </summary>
    Private mFocusBrightShadowColor As System.Drawing.Color = System.Drawing.Color.White
    ''' <summary> フォーカス時右下枠色 </summary>
    Private mFocusDarkShadowColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 134, 134, 134)

    '無効
    ''' <summary> 無効時文字色 </summary>
    Private mDisableTextColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 192, 192, 192)
    ''' <summary> 無効時表面色 </summary>
    Private mDisableFaceColor As System.Drawing.Color = System.Drawing.Color.White
    ''' <summary> 無効時左上枠色 </summary>
    Private mDisableBrightShadowColor As System.Drawing.Color = System.Drawing.Color.White
    ''' <summary> 無効時右下枠色 </summary>
    Private mDisableDarkShadowColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 187, 187, 187)

    ''' <summary>行表示_無変化</summary>
    Private m行表示_無変化 As Boolean = False
    ''' <summary> 行表示_無変化 </summary>
    Public Property _My行表示_無変化() As Boolean
        Get
            ' When True, MyButton1_MyBeforePaint paints the normal gradient background for every
            ' state, so selection and focus no longer change the row face; text colors still
            ' follow the state.
            _My行表示_無変化 = m行表示_無変化
        End Get
        Set(ByVal Value As Boolean)
            m行表示_無変化 = Value
        End Set
    End Property


#Region "MyPainting/MyPainted イベント宣言"
    ''' <summary>ボタンを描画する前に発生</summary>
    Public Event _MyPainting(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection)
    ''' <summary>ボタンを描画した後に発生</summary>
    Public Event _MyPainted(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByVal g3dList As Collection)
    ''' <summary>
    ''' Set by ComMyButton_DoubleClick so that the click handler it calls raises _MyListDoubleClick
    ''' instead of _MyListClick. The flag is reset once either event has been handled.
    ''' </summary>
    Private mIsDoubleClick As Boolean = False
#End Region

    ''' <summary>
    ''' Raised after a click or a ListIndex assignment selects a button that maps to an item. Index
    ''' is the absolute List index.
    ''' </summary>
    Public Event _MyListClick(ByVal Index As Integer, ByRef obj As cComboData)
    ''' <summary>
    ''' Raised before a click is applied. obj is the item selected before this click, or Nothing if
    ''' there is none; setting isCancel True clears the in-click flag again.
    ''' </summary>
    Public Event _MyListClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)
    ''' <summary>
    ''' Raised after _MyListClicking, with the item under the clicked button, and only when that
    ''' button maps to an item.
    ''' </summary>
    Public Event _MyListClicking_クリック行Obj(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)
    ''' <summary>
    ''' Raised in place of _MyListClick when the click came from a double-click.
    ''' </summary>
    Public Event _MyListDoubleClick(ByVal Index As Integer, ByRef obj As cComboData)

    ''' <summary>クリック中のイベント用0-件数-1のインデックス。コントロールがクリックされていなければ-1。</summary>
    Public BeforeClick_SelectedIndex As Integer

    Public Property _My行間() As Integer
        Get
            _My行間 = m行間
        End Get
        Set(ByVal Value As Integer)
            m行間 = Value
            ' A new gap changes every row's top and possibly the row count, so the buttons are
            ' laid out again.
            repositioning()
        End Set
    End Property

    Public Property _My行の高さ() As Integer
        Get
            _My行の高さ = m行の高さ
        End Get
        Set(ByVal Value As Integer)
            m行の高さ = Value
            ' A new height changes both the pitch and how many rows fit, so the buttons are
            ' rebuilt.
            repositioning()
        End Set
    End Property

    ''' <summary>
    ''' Set only through repositioning; callers cannot change it.
    ''' </summary>
    Public ReadOnly Property _My行数() As Integer
        Get
            _My行数 = m行数
        End Get
    End Property

    Public Property _My行頭Index() As Integer
        Get
            ' With an empty list there is no top row, so -1 is returned. Otherwise the scroll
            ' value is the List index shown in the first button.
            If List.Count = 0 Then
                _My行頭Index = -1
            Else
                _My行頭Index = VScrollBar1.Value
            End If
        End Get
        Set(ByVal Value As Integer)
            ' An empty list or a value past Count is ignored. A value equal to Count still passes
            ' this check.
            If List.Count = 0 OrElse List.Count < Value Then Return
            'リストインデックスは0からなのでマイナスになった時点で ｎｇ
            If Value < 0 Then Return

            '値が行数未満ならスクロールする必要がないのでそのまま表示
            If Value < VScrollBar1.LargeChange Then
                VScrollBar1.Value = Value
            Else
                ' Scrolls so that the item lands in the bottom visible row. For example, with
                ' LargeChange 9 and Value 20 the top becomes 12, so rows show 12 through 20. The
                ' result is capped at Maximum.
                VScrollBar1.Value = Math.Min(VScrollBar1.Maximum, Math.Max(0, Value - VScrollBar1.LargeChange + 0))
            End If
        End Set
    End Property
    Public Property ListIndex() As Integer
        Get
            ListIndex = mListIndex
        End Get
        Set(ByVal Value As Integer)
            ' On an empty list even -1 is ignored, so the selection is not cleared in that case.
            If List.Count <= 0 Then Return
            'デフォルト(選択なし)の場合
            If Value = -1 Then
                mListIndex = -1
                ' Clearing the selection only repaints; no click event is raised.
                Refresh()
            ElseIf Value < List.Count Then
                'マウスクリック中は何もしない
                If mIsDisable_Between_Clicking_And_Click Then Return 'ｸﾘｯｸ連続で来る場合があるのでここで一番先に判定

                ' Debug output only; the assignment below commits the index before any scrolling.
                Debug.Print("MyGradSelectList:[Prop]mListIndex = " & Value)
                Dim index As Integer = 0
                mListIndex = Value
                Dim i As Integer = VScrollBar1.Value
                Dim isFoundIndex As Boolean = False
                'IndexからListを検索して位置を特定する
                For i = VScrollBar1.Value To List.Count - 1
                    If i - VScrollBar1.Value >= m行数 Then Exit For             '表示件数MAXだったら以降検索しない
                    If i = Value Then
                        isFoundIndex = True
                        Exit For
                    End If
                Next
                If isFoundIndex Then                                    '値が発見できた場合
                    Debug.Print("MyGradSelectList1:スクロール無し！！！")
                    ' Button numbers count from 1, so the button is Value − top + 1. For example,
                    ' Value 7 with top 5 gives button 3.
                    Dim btnNo As Integer = Value - VScrollBar1.Value + 1  '+1
                    Dim bt As MyButton
                    bt = findMyButton(btnNo)
                    ' Reuses the click handler, so selection, repaint and _MyListClick happen as
                    ' for a mouse click, but _MyListClicking is not raised.
                    ComMyButton_Click(bt, New System.EventArgs)
                    Return
                End If
                ' The item is off screen, so the list scrolls to put it at the top unless that
                ' would leave empty rows at the bottom. For example, with 30 items and 9 rows,
                ' Value 25 gives top 21 and button 25 − 21 + 1 = 5.
                index = Value
                If index + m行数 >= List.Count Then
                    'スクロールバーのMaxを表示限界にセット
                    'スクロールバーの呼び出しはスクロールバーの値設定前に行うこと
                    index = List.Count - m行数
                End If
                ' A list shorter than the row count makes Count − rows negative, so the top is
                ' clamped to 0.
                If index < 0 Then index = 0
                ' Setting Value raises ValueChanged, which repaints the rows for the new top
                ' before the click handler selects one.
                VScrollBar1.Value = index
                If index < VScrollBar1.Value + m行数 Then
                    Dim btnNo As Integer = Value - index + 1  '+1
                    Dim bt As MyButton
                    bt = findMyButton(btnNo)
                    ComMyButton_Click(bt, New System.EventArgs)
                End If
            End If
        End Set
    End Property

    Public Property ListIndexWithNoEvent() As Integer
        Get
            ' The getter always returns -1; read ListIndex for the real selection.
            Return -1
        End Get
        Set(ByVal value As Integer)
            ' Maps the absolute index to a button under the current scroll position. It scrolls
            ' nothing, ignores the in-click flag and raises no events.
            Dim btnNo As Integer = value - VScrollBar1.Value + 1
            Dim bt As MyButton
            bt = findMyButton(btnNo)
            ' Cleared first, so a value whose row is not visible leaves nothing selected.
            mListIndex = -1
            If bt Is Nothing Then Exit Property
            Dim c As Object
            Dim b As MyButton
            For Each c In Panel1.Controls
                b = TryCast(c, MyButton)
                If b IsNot Nothing AndAlso b.Tag IsNot Nothing Then
                    ' Tags are compared as strings; exactly one button matches, and every other
                    ' button is deselected.
                    If bt.Tag.ToString = b.Tag.ToString() Then
                        b._MyIs選択状態 = True
                        ' The absolute index is recomputed from the tag as top + tag − 1.
                        mListIndex = VScrollBar1.Value + fc.ToInt(b.Tag, False) - 1
                        Debug.Print("MyGradSelectList:[ListIndexWithNoEvent()]mListIndex = " & mListIndex)
                    Else
                        b._MyIs選択状態 = False
                    End If
                    b.Refresh()
                End If
            Next
        End Set
    End Property

    Public Property _MyIs有効_ホイール() As Boolean
        Get
            Return mIsEnableWheel
        End Get
        Set(ByVal value As Boolean)
            mIsEnableWheel = False 'ホイール操作を封印 2007/09/09
        End Set
    End Property
    ''' <summary>
    ''' Returns the first MyButton on Panel1 whose Tag number equals btnNo. It returns Nothing for
    ''' numbers with no button, such as 0 or anything past the last row.
    ''' </summary>
    Private Function findMyButton(ByVal btnNo As Integer) As MyButton
        Dim obj As Object
        Dim bt As MyButton
        For Each obj In Panel1.Controls
            bt = TryCast(obj, MyButton)
            If bt IsNot Nothing Then
                If fc.ToInt(bt.Tag, False) = btnNo Then
                    Return bt
                End If
            End If
        Next
        Return Nothing
    End Function

    ''' <param name="btn">追加するボタン</param>
    Public Sub ListAdd(ByVal btn As cComboData)
        List.Add(btn)
        ' Only the scroll range is updated; the new item shows after the next Refresh or scroll.
        refreshScrollBar()
    End Sub
    ''' <param name="Index">挿入するインデックス</param>
    ''' <param name="btn">挿入するボタン</param>
    Public Sub ListInsert(ByVal Index As Integer, ByVal btn As cComboData)
        ' An index at or past the end appends, so it never throws for large values.
        If Index >= List.Count Then
            ListAdd(btn)
        Else
            List.Insert(Index, btn)
            refreshScrollBar()
        End If
    End Sub

    ''' <param name="Index">削除するインデックス</param>
    Public Sub ListDel(ByVal Index As Integer)
        ' RemoveAt throws ArgumentOutOfRangeException for an index outside the list. mListIndex is
        ' left unchanged.
        List.RemoveAt(Index)
        refreshScrollBar()
    End Sub

    ''' <param name="obj">セットするボタン</param>
    Public Sub ListSelect(ByVal obj As cComboData)
        If List Is Nothing OrElse List.Count = 0 Then Exit Sub
        ' If the first element is Nothing, the call returns without touching the selection.
        If List(0) Is Nothing Then Exit Sub
        Dim i As Integer = 0
        For i = 0 To List.Count - 1
            ' The first item whose 内部キー matches wins. Selection goes through the ListIndex setter,
            ' so it may scroll and raise _MyListClick; if no item matches, only mListIndex is
            ' reset, without a repaint.
            If List(i).内部キー = obj.内部キー Then
                ListIndex = i
                Exit Sub
            End If
        Next
        mListIndex = -1
    End Sub

    ''' <summary>
    ''' With more items than rows, Maximum = Count − 1 and LargeChange = rows, so the user can
    ''' scroll up to Count − rows. For example, 30 items and 9 rows give Maximum 29 and a top of at
    ''' most 21. Otherwise the range collapses to 0 and the bar is disabled.
    ''' </summary>
    Private Sub refreshScrollBar()
        With VScrollBar1
            If List.Count > m行数 Then
                .Maximum = List.Count - 1
                .LargeChange = m行数
                .Enabled = True
            Else
                .Minimum = 0
                .Value = 0
                .Maximum = 0
                .Enabled = False
            End If
        End With
    End Sub

    Public Sub ListClear()
        List.Clear()
        mListIndex = -1
        ' Every button is deselected and blanked. The scroll range is reset below, but the bar's
        ' Enabled state is left as it was.
        For Each obj In Panel1.Controls
            Dim bt As MyButton = TryCast(obj, MyButton)
            If bt IsNot Nothing Then
                bt._MyIs選択状態 = False
                bt._My文字列 = ""
                ' Honors BeginUpdate, so blanked buttons are not repainted during a bulk update.
                If Not mIsNoInvalidateFlag Then bt.Refresh()
            End If
        Next

        ' Value is moved to 0 before Maximum is lowered, which collapses the range to 0..0. The
        ' Value change raises ValueChanged and so triggers Refresh unless an update is in
        ' progress.
        With VScrollBar1
            .Minimum = 0
            .Value = .Minimum
            .Maximum = .Value
        End With
    End Sub

    Public Sub BeginUpdate()
        ' Pair each call with EndUpadte; until then, list edits and scrolling leave the buttons as
        ' they were.
        mIsNoInvalidateFlag = True
    End Sub

    Public Sub EndUpadte()
        ' The flag is cleared before Refresh, which would otherwise return at once.
        ' refreshScrollBar runs afterwards, and if it resets Value, ValueChanged repaints again.
        mIsNoInvalidateFlag = False
        Refresh()
        refreshScrollBar()
    End Sub

    ''' <summary>通常時文字色</summary>
    Public Property _My通常_文字色() As System.Drawing.Color
        Get
            ' These color setters only store the value; the buttons receive it on the next
            ' Refresh.
            _My通常_文字色 = mTextColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mTextColor = Value
        End Set
    End Property
    ''' <summary>通常時表面明色</summary>
    Public Property _My通常_表面明色() As System.Drawing.Color
        Get
            ' Used both as the buttons' normal face color and as the light end of the row gradient
            ' in MyButton1_MyBeforePaint.
            _My通常_表面明色 = mFaceBrightColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mFaceBrightColor = Value
        End Set
    End Property
    ''' <summary>通常時表面暗色</summary>
    Public Property _My通常_表面暗色() As System.Drawing.Color
        Get
            ' Used only as the dark end of the gradient in MyButton1_MyBeforePaint.
            _My通常_表面暗色 = mFaceDarkColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mFaceDarkColor = Value
        End Set
    End Property

    ''' <summary>通常時左上枠色</summary>
    Public Property _My通常_左上枠色() As System.Drawing.Color
        Get
            _My通常_左上枠色 = mBrightShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mBrightShadowColor = Value
        End Set
    End Property
    ''' <summary>通常時右下枠色</summary>
    Public Property _My通常_右下枠色() As System.Drawing.Color
        Get
            _My通常_右下枠色 = mDarkShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mDarkShadowColor = Value
        End Set
    End Property


    ''' <summary>選択中時文字色</summary>
    Public Property _My選択中_文字色() As System.Drawing.Color
        Get
            _My選択中_文字色 = mSelectedTextColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mSelectedTextColor = Value
        End Set
    End Property
    ''' <summary>選択中時表面色</summary>
    Public Property _My選択中_表面色() As System.Drawing.Color
        Get
            _My選択中_表面色 = mSelectedFaceColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mSelectedFaceColor = Value
        End Set
    End Property
    ''' <summary>選択中時左上枠色</summary>
    Public Property _My選択中_左上枠色() As System.Drawing.Color
        Get
            _My選択中_左上枠色 = mSelectedBrightShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mSelectedBrightShadowColor = Value
        End Set
    End Property
    ''' <summary>選択中時右下枠色</summary>
    Public Property _My選択中_右下枠色() As System.Drawing.Color
        Get
            _My選択中_右下枠色 = mSelectedDarkShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mSelectedDarkShadowColor = Value
        End Set
    End Property

    ''' <summary>フォーカス時文字色</summary>
    Public Property _Myフォーカス_文字色() As System.Drawing.Color
        Get
            Return mFocusTextColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mFocusTextColor = Value
        End Set
    End Property
    ''' <summary>フォーカス時表面色</summary>
    Public Property _Myフォーカス_表面色() As System.Drawing.Color
        Get
            Return mFocusFaceColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mFocusFaceColor = Value
        End Set
    End Property
    ''' <summary>フォーカス時左上枠色</summary>
    Public Property _Myフォーカス_左上枠色() As System.Drawing.Color
        Get
            Return mFocusBrightShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mFocusBrightShadowColor = Value
        End Set
    End Property
    ''' <summary>フォーカス時右下枠色</summary>
    Public Property _Myフォーカス_右下枠色() As System.Drawing.Color
        Get
            Return mFocusDarkShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mFocusDarkShadowColor = Value
        End Set
    End Property

    ''' <summary>無効時文字色</summary>
    Public Property _My無効_文字色() As System.Drawing.Color
        Get
            Return mDisableTextColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mDisableTextColor = Value
        End Set
    End Property
    ''' <summary>無効時表面色</summary>
    Public Property _My無効_表面色() As System.Drawing.Color
        Get
            Return mDisableFaceColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mDisableFaceColor = Value
        End Set
    End Property
    ''' <summary>無効時左上枠色</summary>
    Public Property _My無効_左上枠色() As System.Drawing.Color
        Get
            Return mDisableBrightShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mDisableBrightShadowColor = Value
        End Set
    End Property
    ''' <summary>無効時右下枠色</summary>
    Public Property _My無効_右下枠色() As System.Drawing.Color
        Get
            Return mDisableDarkShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mDisableDarkShadowColor = Value
        End Set
    End Property




    Public Sub New()
        MyBase.New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' The list starts empty, so the scroll bar starts with a zero range and disabled.
        With VScrollBar1
            .Minimum = 0
            .Value = 0
            .Maximum = 0
            .Enabled = False
        End With

        ' MyButton1 is the template: setMyButton copies its colors, font, width and height to
        ' every row button it creates. Its Tag takes the value m行数 has at this point.
        With MyButton1
            .Tag = CStr(m行数)
            .Height = m行の高さ
            ' The button fills the panel width left of the scroll bar.
            .Width = Panel1.Width - VScrollBar1.Width - 0
            '親コントロールのプロパティ値をコピー
            ._My通常_文字色 = _My通常_文字色
            ' The button has only one normal face color, so it receives the bright one.
            ._My通常_表面色 = _My通常_表面明色
            ._My通常_左上枠色 = _My通常_左上枠色
            ._My通常_右下枠色 = _My通常_右下枠色

            ._My選択中_文字色 = _My選択中_文字色
            ._My選択中_表面色 = _My選択中_表面色
            ._My選択中_左上枠色 = _My選択中_左上枠色
            ._My選択中_右下枠色 = _My選択中_右下枠色

            ._Myフォーカス_文字色 = _Myフォーカス_文字色
            ._Myフォーカス_表面色 = _Myフォーカス_表面色
            ._Myフォーカス_左上枠色 = _Myフォーカス_左上枠色
            ._Myフォーカス_右下枠色 = _Myフォーカス_右下枠色

            ._My無効_文字色 = _My無効_文字色
            ._My無効_表面色 = _My無効_表面色
            ._My無効_左上枠色 = _My無効_左上枠色
            ._My無効_右下枠色 = _My無効_右下枠色

        End With
        'クリックイベント
        AddHandler MyButton1._MyClick, AddressOf ComMyButton_Click
        'ダブルクリックイベント
        AddHandler MyButton1._MyDoubleClick, AddressOf ComMyButton_DoubleClick
        'クリック前イベント
        AddHandler MyButton1._MyClicking, AddressOf ComMyButton_BeforeClick
    End Sub

    Private Sub ComMyButton_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The flag is set before the shared click handler runs, so that handler raises the
        ' double-click event instead of the click event.
        If sender Is Nothing Then Exit Sub
        mIsDoubleClick = True
        ComMyButton_Click(sender, e)
    End Sub
    Private Sub ComMyButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        '起動時にEnterKeyDownされてクリックが無効になってしまうのを防ぐため 2007/11/02
        mIsDisable_Between_Clicking_And_Click = False
        ' The in-click flag is cleared even when sender is Nothing, so a click can never leave
        ' ListIndex locked.
        If sender Is Nothing Then Exit Sub
        ' CType throws if sender is not a MyButton.
        Dim selBtn As MyButton = CType(sender, MyButton)
        ' Reset first, so if no button matches, the selection stays empty and no event is raised.
        mListIndex = -1
        Dim c As Object
        Dim b As MyButton
        For Each c In Panel1.Controls
            b = TryCast(c, MyButton)
            If b IsNot Nothing Then
                If selBtn.Tag.ToString = b.Tag.ToString() Then
                    b._MyIs選択状態 = True
                    ' Absolute index = top + tag − 1. For example, top 12 and tag 3 give index 14.
                    mListIndex = VScrollBar1.Value + fc.ToInt(b.Tag, False) - 1
                    Debug.Print("MyGradSelectList:[ComBtnClick]mListIndex = " & mListIndex)
                Else
                    b._MyIs選択状態 = False
                End If
                b.Refresh()
            End If
        Next
        If mListIndex >= 0 Then
            If mIsDoubleClick Then
                Dim cd As cComboData
                mIsDoubleClick = False
                ' A visible button past the end of the list yields an index ≥ Count, so no event
                ' is raised for it.
                If mListIndex < List.Count Then
                    cd = List(mListIndex)
                    RaiseEvent _MyListDoubleClick(mListIndex, cd)
                End If
            Else
                Dim cd As cComboData
                If mListIndex < List.Count Then
                    cd = List(mListIndex)
                    RaiseEvent _MyListClick(mListIndex, cd)
                End If
            End If
            ' Reset again so a later single click is never reported as a double-click.
            mIsDoubleClick = False
        End If
    End Sub

    ''' <summary>クリック前イベントを発生させます。</summary>
    ''' <remarks>クリック前のコントロールのインデックスは、Me.BeforeClick_SelectedIndexへ設定します。（0から件数-1のインデックス）</remarks>
    Private Sub ComMyButton_BeforeClick(ByVal sender As MyButton, ByRef isCancel As Boolean)
        ' Runs before the button applies its click; isCancel is passed through to the handlers by
        ' reference.
        If sender Is Nothing Then Exit Sub

        ' Public only while this handler runs, so event handlers can read which row is being
        ' clicked.
        BeforeClick_SelectedIndex = -1
        Dim cliBtn As MyButton
        cliBtn = CType(sender, MyButton)
        Dim c As Object
        Dim b As MyButton
        For Each c In Panel1.Controls
            b = TryCast(c, MyButton)
            If b IsNot Nothing Then
                If cliBtn.Tag.ToString = b.Tag.ToString() Then
                    ' Uses the same mapping as the click handler, top + tag − 1.
                    BeforeClick_SelectedIndex = VScrollBar1.Value + fc.ToInt(b.Tag, False) - 1
                End If
            End If
        Next
        ' mListIndex still holds the selection from before this click, so _MyListClicking reports
        ' the old item.
        If 0 <= mListIndex AndAlso mListIndex < List.Count Then
            Dim cd As cComboData
            cd = List(mListIndex)
            ' The flag is set in both branches before the event is raised, so a handler that
            ' assigns ListIndex is ignored until the click completes.
            mIsDisable_Between_Clicking_And_Click = True 'ｸﾘｯｸ中判定でクリックが無効にする
            'マウスで押しても押したままマウス移動でスクロールしてクリックを抜けてもカーソルキーでコードがチェインした場合に戻す値として使う
            RaiseEvent _MyListClicking(sender, isCancel, cd)
        Else
            mIsDisable_Between_Clicking_And_Click = True 'ｸﾘｯｸ中判定でクリックが無効にする
            RaiseEvent _MyListClicking(sender, isCancel, Nothing)
        End If

        ' Reported only when the clicked button maps to an existing item.
        If 0 <= BeforeClick_SelectedIndex AndAlso BeforeClick_SelectedIndex < List.Count Then
            RaiseEvent _MyListClicking_クリック行Obj(sender, isCancel, List(BeforeClick_SelectedIndex))
        End If
        'キャンセルされたらmIsDisable_Between_Clicking_And_Clickをfalseにする
        If isCancel Then mIsDisable_Between_Clicking_And_Click = False
        ' Reset so that the value is -1 outside this handler.
        BeforeClick_SelectedIndex = -1
    End Sub

    Private Sub repositioning()
        ' Only the template is resized here; new buttons copy its width in setMyButton.
        MyButton1.Width = Panel1.Width - VScrollBar1.Width 'VScrollの幅を引いたさいずにする
        ' Starts at one row; the loops below replace it with tags or count up from it.
        m行数 = 1
        Dim FormHeight As Integer = m行の高さ
        Dim LastBtnTop As Integer = MyButton1.Top

        Dim cCnt As New List(Of MyButton)
        ' Layout happens only when at least one row height fits inside the scroll bar.
        If FormHeight < VScrollBar1.Height Then
            Dim obj As Object
            Dim mb As MyButton
            For Each obj In Panel1.Controls
                mb = TryCast(obj, MyButton)
                If mb IsNot Nothing Then
                    ' Buttons whose top lies more than gap + 10 pixels below the scroll bar's
                    ' bottom are queued for removal. The others are moved to (tag − 1) * (height +
                    ' gap); for example, height 17, gap 0 and tag 3 give top 34.
                    If mb.Top > VScrollBar1.Top + VScrollBar1.Height + m行間 + 10 Then
                        cCnt.Add(mb)
                    Else
                        m行数 = fc.ToInt(mb.Tag, False)
                        setMyButton(m行数, (m行数 - 1) * (m行の高さ + m行間), mb)
                        ' LastBtnTop tracks where the row after the lowest kept button would
                        ' start.
                        If (m行数 * (m行の高さ + m行間)) > LastBtnTop Then
                            LastBtnTop = (m行数 * (m行の高さ + m行間))
                        End If
                    End If
                End If
            Next obj
            ' Removal and growth are exclusive: a pass that removes buttons adds none. m行数 then
            ' holds the tag of the last kept button visited in control order.
            If cCnt.Count > 0 Then
                For Each mb In cCnt
                    Panel1.Controls.Remove(mb)
                    ' Removed buttons are disposed because they are not reused.
                    mb.Dispose()
                Next
            Else
                ' Adds rows while the next one fits fully. For example, with scroll top 0, height
                ' 150, rows of 17 and gap 0, starting from one row: rows are added at 17, 34 and
                ' so on up to 133, giving 9 rows, and the loop stops at 150 + 17 > 150.
                Do While LastBtnTop + m行の高さ + m行間 <= VScrollBar1.Top + VScrollBar1.Height
                    m行数 += 1
                    ' Each new button is wired to the same click and paint handlers as MyButton1,
                    ' so it behaves like the template.
                    Dim NewBtn As New MyButton

                    AddHandler NewBtn._MyClicking, AddressOf ComMyButton_BeforeClick
                    AddHandler NewBtn._MyClick, AddressOf ComMyButton_Click
                    AddHandler NewBtn._MyDoubleClick, AddressOf ComMyButton_DoubleClick
                    AddHandler NewBtn._MyPainting, AddressOf Me.MyButton1_MyBeforePaint
                    AddHandler NewBtn._MyPainted, AddressOf Me.MyButton1_MyAfterPaint
                    Panel1.Controls.Add(NewBtn)
                    ' The row number m行数 becomes the button's name suffix and Tag; the index math
                    ' relies on it.
                    setMyButton(m行数, LastBtnTop, NewBtn)

                    LastBtnTop = LastBtnTop + m行の高さ + m行間
                Loop
                ' Rounds up and ignores 行間, then is capped at the number of row buttons. With
                ' height 150 and row height 17: 150 / 17 = 8.82, which becomes 9.
                m行数 = Math.Min(m行数, CType(Fix(VScrollBar1.Height / m行の高さ + 0.99999), Integer))
                If m行数 = 19 Then
                    m行数 = m行数
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' 再描画
    ''' </summary>
    Public Overrides Sub Refresh()
        ' During an update nothing is pushed to the buttons; EndUpadte calls this again.
        If mIsNoInvalidateFlag Then Return
        Dim c As Object
        Dim b As MyButton
        For Each c In Panel1.Controls
            b = TryCast(c, MyButton)
            If b IsNot Nothing Then
                With b
                    ' Absolute item index for this button, top + tag − 1.
                    Dim index As Integer = VScrollBar1.Value + fc.ToInt(b.Tag, False) - 1
                    '無効
                    ._My無効_文字色 = _My無効_文字色
                    ' The disabled colors are restored from the properties each time because rows
                    ' past the end overwrite them below.
                    ._My無効_表面色 = _My無効_表面色
                    ._My無効_左上枠色 = _My無効_左上枠色
                    ._My無効_右下枠色 = _My無効_右下枠色
                    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    '++   テキストと選択状態設定                               ++
                    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    If 0 <= index And index < List.Count Then
                        ' Rows with data are enabled, show the item's ToString, and are selected
                        ' only when their index equals mListIndex.
                        .Enabled = True
                        ._My文字列 = List(index).ToString
                        If index = mListIndex Then
                            ._MyIs選択状態 = True
                        Else
                            ._MyIs選択状態 = False
                        End If
                    Else
                        ' Rows past the end get all their disabled colors set to the normal bright
                        ' face, so they appear blank.
                        ._My無効_表面色 = _My通常_表面明色
                        ._My無効_左上枠色 = _My通常_表面明色
                        ._My無効_右下枠色 = _My通常_表面明色
                        ._My文字列 = ""
                        .Enabled = False
                    End If

                    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    '++   ボタン設定――各状態設定                             ++
                    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    '通常
                    ._My通常_文字色 = _My通常_文字色
                    ' The button's single normal face color takes the bright color, as in the
                    ' constructor.
                    ._My通常_表面色 = _My通常_表面明色
                    ._My通常_左上枠色 = _My通常_左上枠色
                    ._My通常_右下枠色 = _My通常_右下枠色
                    'フォーカス
                    ._Myフォーカス_文字色 = _Myフォーカス_文字色
                    ._Myフォーカス_表面色 = _Myフォーカス_表面色
                    ._Myフォーカス_左上枠色 = _Myフォーカス_左上枠色
                    ._Myフォーカス_右下枠色 = _Myフォーカス_右下枠色
                    '選択中
                    ._My選択中_文字色 = _My選択中_文字色
                    ._My選択中_表面色 = _My選択中_表面色
                    ._My選択中_左上枠色 = _My選択中_左上枠色
                    ._My選択中_右下枠色 = _My選択中_右下枠色

                    ' Each button repaints itself, which raises the paint events handled below.
                    .Refresh()
                End With
            End If
        Next

    End Sub

    ''' <summary>
    ''' Prepares one row button from the template MyButton1 and places it at pTop.
    ''' </summary>
    Private Sub setMyButton(ByVal Index As Integer, ByVal pTop As Integer, ByRef toButton As MyButton)
        Dim frBtn As MyButton
        frBtn = MyButton1
        With toButton
            ' Gives the button a unique name from its row number.
            .Name = BUTTON_NAME & Index
            ' findMyButton, the click handlers and Refresh all derive the item index from this
            ' Tag.
            .Tag = CStr(Index)

            ' In the designer, empty rows show their row number as placeholder text; at run time
            ' they start blank.
            If fc._Isデザインモード() Then
                ._My文字列 = String.Format("({0}行目)", Index)
            Else
                ._My文字列 = ""
            End If

            ' Every row gets the same button type.
            ._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作

            'フォーカス
            ._Myフォーカス_右下枠色 = frBtn._Myフォーカス_右下枠色
            ._Myフォーカス_左上枠色 = frBtn._Myフォーカス_左上枠色
            ._Myフォーカス_表面色 = frBtn._Myフォーカス_表面色
            ._Myフォーカス_文字色 = frBtn._Myフォーカス_文字色

            '選択中
            ._My選択中_右下枠色 = frBtn._My選択中_右下枠色
            ._My選択中_左上枠色 = frBtn._My選択中_左上枠色
            ._My選択中_表面色 = frBtn._My選択中_表面色
            ._My選択中_文字色 = frBtn._My選択中_文字色

            '通常
            ._My通常_右下枠色 = frBtn._My通常_右下枠色
            ._My通常_左上枠色 = frBtn._My通常_左上枠色
            ._My通常_表面色 = frBtn._My通常_表面色
            ._My通常_文字色 = frBtn._My通常_文字色

            ' Text alignment and font also come from the template; Font drawing in
            ' MyButton1_MyBeforePaint falls back to this font.
            ._My文字表示位置 = frBtn._My文字表示位置
            ._My文字列フォント = frBtn._My文字列フォント
            '無効時
            ._My無効_右下枠色 = frBtn._My無効_右下枠色
            ._My無効_左上枠色 = frBtn._My無効_左上枠色
            ._My無効_表面色 = frBtn._My無効_表面色
            ._My無効_文字色 = frBtn._My無効_文字色

            .Top = pTop
            .Width = frBtn.Width
            .Height = frBtn.Height
            .Left = frBtn.Left
            ' Rows start disabled; Refresh enables only rows that map to an item.
            .Enabled = False
        End With
    End Sub
    Private Sub VScrollBar1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VScrollBar1.SizeChanged
        ' The number of rows that fit depends on the scroll bar's height, so any resize relays the
        ' rows.
        repositioning()
    End Sub
    Private Sub VScrollBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VScrollBar1.ValueChanged
        ' During an update, scrolling neither notifies callers nor repaints.
        If mIsNoInvalidateFlag Then Return
        ' Reports the new top index before the rows are repainted for it.
        RaiseEvent _MyListVScrollChange(sender, VScrollBar1.Value)
        Refresh()
    End Sub

    Public Event _MyListVScrollChange(ByVal sender As Object, ByVal topListIndex As Integer)
    Public Sub SetVScroll_TopIndex(ByVal topIndex As Integer)
        ' Sets the top index directly. ScrollBar throws ArgumentOutOfRangeException outside
        ' Minimum..Maximum, and this can go past the Maximum − LargeChange + 1 limit the wheel
        ' keeps.
        VScrollBar1.Value = topIndex
    End Sub

    Private Sub MyButton1_MyAfterPaint(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByVal g3dList As Collection) Handles MyButton1._MyPainted
        ' Forwards the after-paint event only for disabled rows; other states are not passed on.
        If mIsNoInvalidateFlag Then Return
        '無効の場合は、後で描画
        If Status = en.ボタン_表示状態.無効 Then
            RaiseEvent _MyPainted(sender, g, Status, g3dList)
        End If
    End Sub
    Private Sub MyButton1_MyBeforePaint(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyButton1._MyPainting
        ' During an update rows are not drawn here, which leaves IsNoDisp untouched.
        If mIsNoInvalidateFlag Then Return
        '描画するボタンのインデックスを取得
        Dim index As Integer = VScrollBar1.Value + fc.ToInt(sender.Tag, False) - 1
        ' Rows with no item are left to the button's own drawing; IsNoDisp is not set for them.
        If 0 <= index And index < List.Count Then
            'フォーカスオンなら コントロールにフォーカスをセット
            If Status = en.ボタン_表示状態.フォーカス OrElse Status = en.ボタン_表示状態.選択 Then
                ' Moves focus to Panel1, whose MouseWheel handler scrolls the list, but only when
                ' there is something to scroll.
                If VScrollBar1.Enabled Then Panel1.Focus()
            End If
            Dim cd As cComboData = List(index)
            ' A subscriber can set IsNoDisp to draw the row itself and skip the drawing below. cd
            ' is passed ByRef, so a replaced item is what gets drawn.
            RaiseEvent _MyPainting(sender, g, Status, cd, IsNoDisp, g3dList)
            If IsNoDisp Then Exit Sub  '描画をしないの場合は終わり

            '背景の描画
            If Me._My行表示_無変化 Or Status = en.ボタン_表示状態.通常 Then
                ' Normal rows, and all rows when the no-change flag is set, get a gradient from
                ' the dark face color to the bright one.
                fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height, Me._My通常_表面暗色, Me._My通常_表面明色)
            Else
                ' Selected colors are the default; the focus and disabled branches override them.
                Dim g3d As New xData.g3D_Data

                g3d.表面色 = sender._My選択中_表面色
                g3d.明影色 = sender._My選択中_左上枠色
                g3d.暗影色 = sender._My選択中_右下枠色

                If Status = en.ボタン_表示状態.フォーカス Then
                    g3d.表面色 = sender._Myフォーカス_表面色
                    g3d.明影色 = sender._Myフォーカス_左上枠色
                    g3d.暗影色 = sender._Myフォーカス_右下枠色
                ElseIf Status = en.ボタン_表示状態.無効 Then
                    If sender._MyIs選択状態 Then
                        ' A row that is selected but disabled gets a fixed face color instead of
                        ' the disabled face.
                        g3d.表面色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
                    Else
                        g3d.表面色 = sender._My無効_表面色
                    End If
                    g3d.明影色 = sender._My無効_左上枠色
                    g3d.暗影色 = sender._My無効_右下枠色
                End If

                fc.gグラフィック関係.draw3D矩形(g, 0, 0, sender.Width, sender.Height, g3d)
            End If

            '文字列を描画
            Dim td As cComboData.ComboTextItem
            Dim txtData As xData.g3D_Data, f As System.Drawing.Font
            ' Each text item of the row is drawn left-aligned at its own X position, 3 pixels from
            ' the top.
            For Each td In cd.表示テキスト情報
                txtData.文字列 = td.表示テキスト
                txtData.文字表示X座標 = td.表示位置
                txtData.文字表示位置 = en.表示位置.左寄せ
                f = Nothing
                ' Proportional items get a new font sized per item, which is disposed after
                ' drawing; the others use the button's font.
                If td.Isプロポーショナルフォント Then
                    If td.Is表示テキスト太字 Then
                        f = New System.Drawing.Font("ＭＳ Ｐゴシック", td.フォントサイズ, FontStyle.Bold)
                    Else
                        f = New System.Drawing.Font("ＭＳ Ｐゴシック", td.フォントサイズ, FontStyle.Regular)
                    End If
                    txtData.文字フォント = f
                Else
                    txtData.文字フォント = sender._My文字列フォント
                End If

                ' Only the text color changes with the state here: the selected state replaces the
                ' item's color, while normal and focus keep it, and disabled uses the disabled
                ' text color.
                Select Case Status
                    Case en.ボタン_表示状態.通常
                        txtData.文字色 = td.表示色
                    Case en.ボタン_表示状態.選択
                        txtData.文字色 = td.表示色
                        txtData.文字色 = sender._My選択中_文字色
                        txtData.表面色 = sender._My選択中_表面色
                        txtData.明影色 = sender._My選択中_左上枠色
                        txtData.暗影色 = sender._My選択中_右下枠色
                    Case en.ボタン_表示状態.フォーカス
                        txtData.文字色 = td.表示色
                        txtData.表面色 = sender._Myフォーカス_表面色
                        txtData.明影色 = sender._Myフォーカス_左上枠色
                        txtData.暗影色 = sender._Myフォーカス_右下枠色
                    Case en.ボタン_表示状態.無効
                        txtData.文字色 = sender._My無効_文字色
                        txtData.表面色 = sender._My無効_表面色
                        txtData.明影色 = sender._My無効_左上枠色
                        txtData.暗影色 = sender._My無効_右下枠色
                End Select

                fc.gグラフィック関係.draw文字列(g, txtData.文字表示X座標, 3, txtData.文字列, txtData.文字色, txtData.文字フォント)
                ' Only fonts created in this loop are disposed; the button's own font is left
                ' alone.
                If f IsNot Nothing Then f.Dispose()
            Next

            ' Set on return for every row that maps to an item, after its background and text are
            ' drawn.
            IsNoDisp = True
        End If
    End Sub
    Private Sub MySelectList_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' The row count depends on the control's size, so a resize rebuilds the layout.
        repositioning()
    End Sub
    '追加(2002/07/18)
    Private Sub Panel1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseWheel
        ' A wheel event whose position lies outside the control's bounds hands focus to the parent
        ' and does not scroll.
        If e.X < 0 OrElse e.X > Width OrElse e.Y < 0 OrElse e.Y > Height Then
            Parent.Focus()
            Return
        End If
        Dim n As Integer

        ' Each 120-unit notch moves one row, and a positive (upward) delta scrolls toward the top.
        ' For example, Delta −240 with top 5 gives 7.
        n = CInt(e.Delta * 1 / 120) * -1 + VScrollBar1.Value
        If n < VScrollBar1.Minimum Then
            n = VScrollBar1.Minimum
        End If
        ' Caps the top so that the last page stays full: Maximum − LargeChange + 1. For example,
        ' Maximum 29 and LargeChange 9 give at most 21.
        If n + VScrollBar1.LargeChange > VScrollBar1.Maximum + 1 Then
            n = VScrollBar1.Maximum - VScrollBar1.LargeChange + 1    '+1
        End If
        ' Checked again because the cap above goes negative when the list is shorter than a page,
        ' for example 0 − 9 + 1 = −8, which becomes 0.
        If n < VScrollBar1.Minimum Then
            n = VScrollBar1.Minimum
        End If
        ' Setting Value raises ValueChanged, which notifies callers and repaints the rows.
        VScrollBar1.Value = n
    End Sub
    ''' <summary>選択行の再描画を発生させる</summary>
    ''' <param name="e"></param>
    Public Sub _MyWheel(ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Rebuilds the arguments with position (0, 0) so that the bounds check passes, keeping
        ' only Clicks and Delta, then scrolls as if Panel1 had received the wheel.
        e = New System.Windows.Forms.MouseEventArgs(Windows.Forms.MouseButtons.None, e.Clicks, 0, 0, e.Delta)
        Panel1_MouseWheel(Nothing, e)
    End Sub

End Class
