' Shows a one-level tree as a scrollable column of MyButton rows: the Items setter flattens
' TreeView_Data entries into the private List of cComboData. Each parent gets a ＋/－ marker and a
' child count, and its children follow when it is expanded. Each button paints row
' VScrollBar1.Value + Tag - 1 of that list. repositioning creates, places or removes buttons to
' fill the scroll bar's height and sets how many rows are visible, and refreshScrollBar fits the
' scroll range to List. Button events pass through ComMyButton_BeforeClick, ComMyButton_Click and
' the expand handlers, which map a button back to a list index, keep mListIndex, toggle expansion
' and raise the control's own list events. BeginUpdate sets a flag that stops repainting, scroll
' events and paint hooks until EndUpadte repaints.
Partial Public Class MyTreeList
    Private BUTTON_NAME As String = "MyButton"
    ''' <summary>
    ''' Marker text put first on parent rows, ＋ when collapsed and － when expanded; Is展開行 recognises
    ''' parent rows only by comparing a row's first text piece with these two strings.
    ''' </summary>
    Private ROLLUP_文字列 As String = "＋"
    Private ROLLDOWN_文字列 As String = "－"

    ''' <summary>
    ''' Extra vertical gap added below each row button; setting it lays the buttons out again
    ''' through repositioning.
    ''' </summary>
    Private m行間 As Int32 = 0
    ''' <summary>行項目間の間隔</summary>
    Public Property _My行間() As Integer
        Get
            Return m行間
        End Get
        Set(ByVal value As Integer)
            m行間 = value
            repositioning()
        End Set
    End Property

    ''' <summary>
    ''' Height of every row button; repositioning places button n at (n - 1) * (height + gap) and
    ''' also divides the scroll bar height by it to get the visible row count.
    ''' </summary>
    Private m行の高さ As Int32 = 17
    ''' <summary>Viewボタンの高さ</summary>
    Public Property _My行の高さ() As Integer
        Get
            Return m行の高さ
        End Get
        Set(ByVal value As Integer)
            m行の高さ = value
            repositioning()
        End Set
    End Property

    ''' <summary>
    ''' Number of rows shown at once, set only by repositioning; ListIndex and refreshScrollBar
    ''' measure the visible window with it.
    ''' </summary>
    Private m行数 As Int32 = 0
    ''' <summary>Viewボタン内部の行数</summary>
    Public ReadOnly Property _My行数() As Integer
        Get
            Return m行数
        End Get
    End Property

    ''' <summary>
    ''' 表示項目 mItems -> List に変換して保持するリスト
    ''' </summary>
    ''' <remarks></remarks>
    Private mItems As List(Of TreeView_Data)
    ''' <summary>
    ''' Source tree for the list. Assigning it rebuilds the flat List from scratch, so ItemsAdd,
    ''' ItemsDel and expand toggling all go through this setter, and rows added with ListAdd are
    ''' dropped by the next assignment.
    ''' </summary>
    Public Property Items() As List(Of TreeView_Data)
        Get
            Return mItems
        End Get
        Set(ByVal value As List(Of TreeView_Data))
            ' 表示データを保持
            mItems = value
            ' Nothing empties the flat list and the selection and repaints; the scroll range is
            ' not recalculated on this path.
            If (value Is Nothing) Then
                Me.List = New List(Of cComboData)
                mListIndex = -1
                Me.Refresh()
                Return
            End If

            Dim pLists As New List(Of cComboData)
            For Each td As TreeView_Data In mItems
                Dim pcd As cComboData = Nothing
                ' A row with children becomes a parent row: its first piece is the marker, and its
                ' own pieces are shifted right by 14 so they clear the marker area that
                ' ComMyButton_展開ボタンクリック hit-tests as 0..15.
                If (0 < td.子リスト.Count) Then
                    ' 子リストが指定されている場合（展開行がある）
                    ' 展開状態に応じて、先頭の文字を設定
                    pcd = New cComboData( _
                        CStr(IIf(td.Is展開あり, ROLLDOWN_文字列, ROLLUP_文字列)), _
                             Color.Black, 1000, td.内部キー)

                    ' 続きの文字を設定 #########################################################

                    Dim curPos As Int32 = 14 ' ROLLUP_文字列|ROLLDOWN_文字列の分だけ空けておく
                    For inx As Int32 = 0 To td.表示テキスト情報.Count - 1
                        Dim tdt As TreeView_Data.ComboTextItem = td.表示テキスト情報(inx)
                        ' Piece 1 is treated as the count column: the number of children
                        ' right-aligned in three characters, followed by only the last character
                        ' of the piece text, e.g. 12 children and text "計12件" give " 12件". An
                        ' empty piece 1 adds nothing.
                        If (1 = inx) Then
                            '[1]件数テキストを追加
                            If ("" <> tdt.表示テキスト) Then
                                pcd._MyAddItem( _
                                    String.Format("{0,3:##0}{1}", td.子リスト.Count, Mid(tdt.表示テキスト, Len(tdt.表示テキスト))), _
                                    True, tdt.表示色, tdt.表示位置 + curPos)
                            End If
                        Else
                            '[1]件数テキスト以外を追加
                            pcd._MyAddItem(tdt.表示テキスト, tdt.Is色指定, tdt.表示色, tdt.表示位置 + curPos)
                        End If
                    Next
                    ' リストに追加
                    pLists.Add(pcd)

                    ' （展開した場合、子項目も追加する）
                    If (td.Is展開あり) Then
                        ' Children of an expanded parent are shifted a further 10 (offset 24 in
                        ' all) and get two full-width spaces as prefix; only one level is shown,
                        ' since the children's own 子リスト are not visited.
                        curPos = curPos + 10
                        For Each cc In td.子リスト
                            pcd = New cComboData("　　", cc.内部キー)
                            For Each sd In cc.表示テキスト情報
                                pcd._MyAddItem(sd.表示テキスト, sd.Is色指定, sd.表示色, sd.表示位置 + curPos)
                            Next
                            pLists.Add(pcd)
                        Next
                    End If

                Else
                    ' 子リストが無い is子項目は無い
                    pcd = New cComboData("", td.内部キー)
                    ' Rows without children keep their positions unchanged and get an empty prefix
                    ' instead of a marker.
                    For Each tdt In td.表示テキスト情報
                        pcd._MyAddItem(tdt.表示テキスト, tdt.Is色指定, tdt.表示色, tdt.表示位置)
                    Next

                    ' リストに追加
                    pLists.Add(pcd)

                End If
            Next
            ' リストに格納
            Me.List = pLists
            ' Repaint first, then size the scroll range; both read the new List assigned just
            ' above.
            Me.Refresh()
            refreshScrollBar()
        End Set
    End Property

    ''' <summary>
    ''' Creates the source list on first use, appends the top-level item and reassigns Items so the
    ''' flat list is rebuilt.
    ''' </summary>
    Public Sub ItemsAdd(ByVal item As TreeView_Data)
        If (mItems Is Nothing) Then
            mItems = New List(Of TreeView_Data)
        End If
        mItems.Add(item)
        Items = mItems
    End Sub
    ''' <summary>
    ''' Removes the first entry equal to item, then rebuilds through the Items setter; nothing
    ''' happens when the source list is unset or item is absent.
    ''' </summary>
    Public Sub ItemsDel(ByVal item As TreeView_Data)
        If (mItems Is Nothing) Then
            Return
        End If
        For Each iiii As TreeView_Data In mItems
            If (iiii.Equals(item)) Then
                Items.Remove(item)
                Items = mItems
                Return
            End If
        Next

    End Sub

    Private m行頭Index As Int32
    Public Property _My行頭Index() As Int32
        Get
            ' -1 means there are no rows; otherwise the top visible row is the scroll bar value.
            If (List.Count = 0) Then Return -1

            Return VScrollBar1.Value
        End Get
        Set(ByVal value As Int32)
            If (List.Count = 0) Then Return
            If (List.Count < value) Then Return
            If (value < 0) Then Return

            ' Targets below LargeChange scroll straight to value; larger ones set the top to value
            ' - LargeChange clamped to 0..Maximum, e.g. LargeChange 10 and value 25 give a top of
            ' 15. Negative values and values above List.Count are ignored.
            If (value < VScrollBar1.LargeChange) Then
                VScrollBar1.Value = value
            Else
                VScrollBar1.Value = Math.Min(VScrollBar1.Maximum, _
                        Math.Max(0, value - VScrollBar1.LargeChange + 0))
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nothing, or a row without pieces, is never a parent row; otherwise the first piece must be
    ''' one of the two marker strings.
    ''' </summary>
    Public Function Is展開行(ByVal cd As cComboData) As Boolean
        If (cd Is Nothing) Then Return False
        If (0 >= cd.表示テキスト情報.Count) Then Return False
        If (ROLLUP_文字列 <> cd.表示テキスト情報(0).表示テキスト AndAlso _
            ROLLDOWN_文字列 <> cd.表示テキスト情報(0).表示テキスト) Then Return False
        Return True
    End Function

    ''' <summary>
    ''' 画面に表示している 。展開行分は、子アイテム分も含める。展開行以外も含める
    ''' </summary>
    ''' <param name="is展開行のみ指定"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetLists(Optional ByVal is展開行のみ指定 As Boolean = False) As List(Of cComboData)
        Dim pLists As New List(Of cComboData)
        For Each cd As cComboData In List
            If Not is展開行のみ指定 AndAlso Is展開行(cd) Then
                ' 展開行は取得しない
            Else
                ' 展開行のみ指定時
                If (is展開行のみ指定 AndAlso Not Is展開行(cd)) Then
                    Continue For
                End If
                pLists.Add(cd)
            End If
        Next

        Return pLists
    End Function

    ''' <summary>
    ''' Index in the flat List of the selected row, or -1 for none; Refresh marks the button showing
    ''' this row as selected.
    ''' </summary>
    Private mListIndex As Int32 = -1
    Public Property ListIndex() As Integer
        Get
            Return mListIndex
        End Get
        Set(ByVal value As Integer)
            ' Ignored while List is empty, for indexes at or past the end, and while a click is in
            ' progress between ComMyButton_BeforeClick and ComMyButton_Click; -1 clears the
            ' selection and repaints.
            If (List.Count <= 0) Then Return
            If (-1 = value) Then
                mListIndex = -1
                Refresh()
                Return
            End If

            If value < List.Count Then
                ' 利用不可
                If (True = mIsDisable_Between_Clicking_And_Click) Then
                    Return
                End If

                Debug.Print("MyGradSelectList:[Prop]mListIndex = " & value)
                mListIndex = value

                '----第一段階
                ' 現在の内部ボタンに存在するか、調べる
                Dim i上てよし As Boolean = False
                ' Stage one looks only within the visible window, at most m行数 rows from the top;
                ' if value is there, its button number is value - top + 1 because buttons are
                ' tagged from 1.
                For x As Int32 = VScrollBar1.Value To List.Count - 1
                    If (x - VScrollBar1.Value >= m行数) Then Exit For   ' 範囲外の
                    If (x = value) Then
                        i上てよし = True   ' 該当を発見した
                        Exit For
                    End If
                Next
                If (i上てよし) Then
                    Debug.Print("MyGradSelectList1:スクロール無し！！！")
                    Dim del As Int32 = value - VScrollBar1.Value + 1
                    Dim btn As MyButton = findMyButton(del)
                    ' Selection goes through the click handler, so setting ListIndex also repaints
                    ' the buttons and raises _MyListClick for the row.
                    ComMyButton_Click(btn, New System.EventArgs)
                    Return
                End If

                '----第二段階
                ' 存在しない場合、スクロールする
                Dim ident As Int32 = value
                ' Otherwise the target becomes the top row, pulled back so the window ends at the
                ' last row: with 30 rows, 10 visible and value 25, the top is 20 and button 6 is
                ' clicked.
                If (ident + m行数 >= List.Count) Then ident = List.Count - m行数
                If (ident < 0) Then ident = 0
                ' Changing the value raises ValueChanged, which raises _MyListVScrollChange and
                ' repaints unless BeginUpdate is active.
                VScrollBar1.Value = ident

                '----第三段階
                ' スクロール完了後、値を反映する
                ' ・選択なしが最上段になる場所は無理！！！！
                If (ident < VScrollBar1.Value + m行数) Then
                    Dim del As Int32 = value - ident + 1
                    Dim btn As MyButton = findMyButton(del)
                    ComMyButton_Click(btn, New System.EventArgs)
                End If
            End If
        End Set
    End Property
    Private mIsEnableWheel As Boolean = False
    ''' <summary>
    ''' The setter ignores its argument and always stores False, so the getter always returns False.
    ''' </summary>
    Public Property _MyIs有効_ホイール() As Boolean
        Set(ByVal Value As Boolean)
            ' 不支持処理
            mIsEnableWheel = False
        End Set
        Get
            Return mIsEnableWheel
        End Get
    End Property

    ''' <summary>
    ''' Returns the row button whose Tag, passed through fc.ToInt, equals btnNo, or Nothing when no
    ''' button carries that number.
    ''' </summary>
    Private Function findMyButton(ByVal btnNo As Int32) As MyButton
        For Each co As Object In Panel1.Controls
            Dim bt As MyButton = TryCast(co, MyButton)
            If (bt IsNot Nothing) Then
                '↑MyButtonのインスタンスであることを確認してキャスト
                If (fc.ToInt(CStr(bt.Tag), False) = btnNo) Then
                    Return bt
                End If
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Appends straight to the flat list without touching Items and without repainting; only the
    ''' scroll range is updated.
    ''' </summary>
    Public Sub ListAdd(ByVal btn As cComboData)
        List.Add(btn)

        refreshScrollBar()
    End Sub
    ''' <summary>
    ''' Removes straight from the flat list without touching Items or the selection index and
    ''' without repainting; only the scroll range is updated.
    ''' </summary>
    Public Sub ListDel(ByVal Index As Integer)
        List.RemoveAt(Index)

        refreshScrollBar()
    End Sub

    ''' <summary>
    ''' Looks rows up by 内部キー and selects the first match through ListIndex, which may scroll and
    ''' raise _MyListClick; with no match the selection index is cleared without a repaint.
    ''' </summary>
    Public Sub ListSelect(ByVal obj As cComboData)
        ' 未登録のとき
        If (List Is Nothing) Then Return
        If (List.Count = 0) Then Return
        If (List(0)) Is Nothing Then Return

        For i As Int32 = 0 To List.Count - 1
            If List(i).内部キー = obj.内部キー Then
                ListIndex = i
                Exit Sub
            End If
        Next
        mListIndex = -1
    End Sub
    ''' <summary>
    ''' Flat list of rows in display order; row i is shown by the button whose Tag is i -
    ''' VScrollBar1.Value + 1.
    ''' </summary>
    Private List As New List(Of cComboData)

    ''' <summary>
    ''' With more rows than fit, Maximum is the last row index and LargeChange the window size, so
    ''' the thumb can reach a top of Count - m行数, e.g. 30 rows and 10 visible give Maximum 29 and a
    ''' top of up to 20. Otherwise the bar is reset to 0 and disabled.
    ''' </summary>
    Private Sub refreshScrollBar()
        Dim v As VScrollBar = VScrollBar1

        If (List.Count > m行数) Then
            v.Maximum = List.Count - 1
            v.LargeChange = m行数
            v.Enabled = True
        Else
            v.Minimum = 0
            v.Value = 0
            v.Maximum = 0
            v.Enabled = False
        End If
        v = Nothing
    End Sub

    ''' <summary>
    ''' Clears the flat list and the selection and blanks every button; Items is left as it was, so
    ''' the next Items assignment brings the rows back.
    ''' </summary>
    Public Sub ListClear()
        List.Clear()
        mListIndex = -1

        For Each co As Object In Panel1.Controls
            Dim bt As MyButton = TryCast(co, MyButton)
            If (bt IsNot Nothing) Then
                '↑MyButtonのインスタンスであることを確認してキャスト
                bt._MyIs選択状態 = False
                bt._My文字列 = ""
                If (Not mIsNoInvalidateFlag) Then bt.Refresh()
            End If
        Next

        Dim s As VScrollBar = VScrollBar1
        s.Minimum = 0
        ' Value is moved to Minimum before Maximum is lowered to it.
        s.Value = s.Minimum
        s.Maximum = s.Value
        s = Nothing
    End Sub

    ''' <summary>
    ''' True between BeginUpdate and EndUpadte; Refresh, ValueChanged handling and both paint hooks
    ''' return early while it is set. It is a plain flag, so nested BeginUpdate calls all end at the
    ''' first EndUpadte.
    ''' </summary>
    Private mIsNoInvalidateFlag As Boolean = False
    Public Sub BeginUpdate()
        mIsNoInvalidateFlag = True
    End Sub
    ''' <summary>
    ''' Clears the flag, then repaints and sizes the scroll range for any rows changed while updates
    ''' were held back.
    ''' </summary>
    Public Sub EndUpadte()
        mIsNoInvalidateFlag = False

        Me.Refresh()
        refreshScrollBar()
    End Sub

    Private m親TextColor As System.Drawing.Color = Color.Black
    Public Property _My親_文字色() As System.Drawing.Color
        Get
            Return m親TextColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            m親TextColor = Value
        End Set
    End Property

    Private m親FaceBrightColor As System.Drawing.Color = Color.FromArgb(228, 230, 233)
    Public Property _My親FaceBrightColor() As System.Drawing.Color
        Get
            Return m親FaceBrightColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            m親FaceBrightColor = Value
        End Set
    End Property

    Private m親FaceDarkColor As System.Drawing.Color = Color.FromArgb(215, 219, 222)
    Public Property _My親FaceDarkColor() As System.Drawing.Color
        Get
            Return m親FaceDarkColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            m親FaceDarkColor = Value
        End Set
    End Property


    ' ------------------
    Private mTextColor As System.Drawing.Color = Color.Black
    ''' <summary>
    ''' The state colours below are only stored here; Refresh copies them to every row button, so a
    ''' change shows after the next Refresh.
    ''' </summary>
    Public Property _My通常_文字色() As System.Drawing.Color
        Get
            Return mTextColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mTextColor = Value
        End Set
    End Property

    Private mFaceBrightColor As System.Drawing.Color = Color.FromArgb(249, 253, 255)
    Public Property _My通常_表面明色() As System.Drawing.Color
        Get
            Return mFaceBrightColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mFaceBrightColor = Value
        End Set
    End Property

    Private mFaceDarkColor As System.Drawing.Color = Color.FromArgb(233, 237, 241)
    Public Property _My通常_表面暗色() As System.Drawing.Color
        Get
            Return mFaceDarkColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mFaceDarkColor = Value
        End Set
    End Property

    Private mBrightShadowColor As System.Drawing.Color = Color.White
    Public Property _My通常_左上枠色() As System.Drawing.Color
        Get
            Return mBrightShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mBrightShadowColor = Value
        End Set
    End Property

    Private mDarkShadowColor As System.Drawing.Color = Color.FromArgb(255, 187, 187, 187)
    Public Property _My通常_右下枠色() As System.Drawing.Color
        Get
            Return mDarkShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mDarkShadowColor = Value
        End Set
    End Property

    ' ------------------
    Private mSelectedTextColor As System.Drawing.Color = Color.White
    Public Property _My選択中_文字色() As System.Drawing.Color
        Get
            Return mSelectedTextColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mSelectedTextColor = Value
        End Set
    End Property

    Private mSelectedFaceColor As System.Drawing.Color = Color.FromArgb(255, 136, 136, 136)
    Public Property _My選択中_表面色() As System.Drawing.Color
        Get
            Return mSelectedFaceColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mSelectedFaceColor = Value
        End Set
    End Property

    Private mSelectedBrightShadowColor As System.Drawing.Color = Color.Black
    Public Property _My選択中_左上枠色() As System.Drawing.Color
        Get
            Return mSelectedBrightShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mSelectedBrightShadowColor = Value
        End Set
    End Property

    Private mSelectedDarkShadowColor As System.Drawing.Color = Color.FromArgb(255, 136, 136, 136)
    Public Property _My選択中_右下枠色() As System.Drawing.Color
        Get
            Return mSelectedDarkShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mSelectedDarkShadowColor = Value
        End Set
    End Property

    ' ------------------
    Private mFocusTextColor As System.Drawing.Color = Color.Black
    Public Property _Myフォーカス_文字色() As System.Drawing.Color
        Get
            Return mFocusTextColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mFocusTextColor = Value
        End Set
    End Property

    Private mFocusFaceColor As System.Drawing.Color = Color.FromArgb(255, 220, 220, 220)
    Public Property _Myフォーカス_表面色() As System.Drawing.Color
        Get
            Return mFocusFaceColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mFocusFaceColor = Value
        End Set
    End Property

    Private mFocusBrightShadowColor As System.Drawing.Color = Color.White
    Public Property _Myフォーカス_左上枠色() As System.Drawing.Color
        Get
            Return mFocusBrightShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mFocusBrightShadowColor = Value
        End Set
    End Property

    Private mFocusDarkShadowColor As System.Drawing.Color = Color.FromArgb(255, 134, 134, 134)
    Public Property _Myフォーカス_右下枠色() As System.Drawing.Color
        Get
            Return mFocusDarkShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mFocusDarkShadowColor = Value
        End Set
    End Property

    ' ------------------
    Private mDisableTextColor As System.Drawing.Color = Color.FromArgb(255, 192, 192, 192)
    Public Property _My無効_文字色() As System.Drawing.Color
        Get
            Return mDisableTextColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mDisableTextColor = Value
        End Set
    End Property

    Private mDisableFaceColor As System.Drawing.Color = Color.White
    Public Property _My無効_表面色() As System.Drawing.Color
        Get
            Return mDisableFaceColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mDisableFaceColor = Value
        End Set
    End Property

    Private mDisableBrightShadowColor As System.Drawing.Color = Color.White
    Public Property _My無効_左上枠色() As System.Drawing.Color
        Get
            Return mDisableBrightShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mDisableBrightShadowColor = Value
        End Set
    End Property

    Private mDisableDarkShadowColor As System.Drawing.Color = Color.FromArgb(255, 187, 187, 187)
    Public Property _My無効_右下枠色() As System.Drawing.Color
        Get
            Return mDisableDarkShadowColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            mDisableDarkShadowColor = Value
        End Set
    End Property

    ' ------------------
    Private m行表示_無変化 As Boolean = False
    Public Property _My行表示_無変化() As Boolean
        Get
            Return m行表示_無変化
        End Get
        Set(ByVal Value As Boolean)
            m行表示_無変化 = Value
        End Set
    End Property

    ''' <summary>
    ''' MyButton1 is the designer-placed template row: its size, colours and font are copied to
    ''' every button repositioning adds. It is wired to the same handlers here, and its _MyPainted
    ''' is covered by the Handles clause on MyButton1_MyAfterPaint.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        With VScrollBar1
            ' The scroll bar starts empty and disabled until refreshScrollBar sees more rows than
            ' fit.
            .Minimum = 0
            .Value = 0
            .Maximum = 0
            .Enabled = False
        End With

        With MyButton1
            .Tag = m行数
            .Height = Me.m行の高さ
            .Width = Panel1.Width - VScrollBar1.Width - 0
            ._My通常_文字色 = Me._My通常_文字色
            ._My通常_表面色 = Me._My通常_表面明色
            ._My通常_左上枠色 = Me._My通常_左上枠色
            ._My通常_右下枠色 = Me._My通常_右下枠色
            ._My選択中_文字色 = Me._My選択中_文字色
            ._My選択中_表面色 = Me._My選択中_表面色
            ._My選択中_左上枠色 = Me._My選択中_左上枠色
            ._My選択中_右下枠色 = Me._My選択中_右下枠色
            ._Myフォーカス_文字色 = Me._Myフォーカス_文字色
            ._Myフォーカス_表面色 = Me._Myフォーカス_表面色
            ._Myフォーカス_左上枠色 = Me._Myフォーカス_左上枠色
            ._Myフォーカス_右下枠色 = Me._Myフォーカス_右下枠色
            ._My無効_文字色 = Me._My無効_文字色
            ._My無効_表面色 = Me._My無効_表面色
            ._My無効_左上枠色 = Me._My無効_左上枠色
            ._My無効_右下枠色 = Me._My無効_右下枠色
        End With

        AddHandler MyButton1._MyClick, New System.EventHandler(AddressOf ComMyButton_Click)
        AddHandler MyButton1._MyDoubleClick, New System.EventHandler(AddressOf ComMyButton_DoubleClick)
        AddHandler MyButton1._MyClicking, New MyButton._MyClickingEventHandler(AddressOf ComMyButton_BeforeClick)
        AddHandler MyButton1._MyTreeListDoubleClicking, New MyButton._MyTreeListDoubleClickingEventHandler(AddressOf ComMyButton_展開行DoubleClicking)
        AddHandler MyButton1._MyTreeList展開部分クリック, New MyButton._MyTreeList展開部分クリックEventHandler(AddressOf ComMyButton_展開ボタンクリック)

        AddHandler MyButton1._MyPainting, New MyButton._MyPaintingEventHandler(AddressOf MyButton1_MyBeforePaint)
    End Sub

    ' #####################################################################
    ' ダブルクリック
    ' #####################################################################
    Private mIsDoubleClick As Boolean = False
    ''' <summary>
    ''' Flags the click as a double click and reuses the click path, which then raises
    ''' _MyListDoubleClick instead of _MyListClick.
    ''' </summary>
    Private Sub ComMyButton_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (sender Is Nothing) Then Return
        mIsDoubleClick = True
        ComMyButton_Click(sender, e)
    End Sub
    ' #####################################################################
    ' クリック
    ' #####################################################################
    Private mIsDisable_Between_Clicking_And_Click As Boolean = False
    ''' <summary>
    ''' Clears the in-progress flag set by ComMyButton_BeforeClick so ListIndex works again, then
    ''' marks only the clicked button as selected and maps it to row VScrollBar1.Value + Tag - 1;
    ''' e.g. a top of 20 and Tag 6 select row 25.
    ''' </summary>
    Private Sub ComMyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '----利用中指定を無効にする
        mIsDisable_Between_Clicking_And_Click = False

        '----不正なパラメータ
        If (sender Is Nothing) Then Return

        '----選択されたボタンを列挙する
        Dim btn As MyButton = DirectCast(sender, MyButton)
        mListIndex = -1
        For Each co As Object In Panel1.Controls
            Dim bt As MyButton = TryCast(co, MyButton)
            If (bt IsNot Nothing) Then
                ' Buttons are matched by comparing their Tag text, so each button needs a distinct
                ' Tag, as setMyButton gives them.
                If (btn.Tag.ToString = bt.Tag.ToString) Then
                    bt._MyIs選択状態 = True
                    mListIndex = VScrollBar1.Value + _
                            fc.ToInt(CStr(bt.Tag), False) - 1
                    Debug.Print("MyGradSelectList:[ComBtnClick]mListIndex = " & mListIndex)
                Else
                    bt._MyIs選択状態 = False
                End If
                bt.Refresh()
            End If
        Next

        '----不正なパラメータ
        If (mListIndex < 0) Then Return

        ' A button beyond the last row raises no event, although it is still marked selected
        ' above; the double-click flag is reset after either event.
        If (mIsDoubleClick) Then
            ' ダブルクリック処理
            If (mListIndex < List.Count) Then
                Dim obj As cComboData = List(mListIndex)
                RaiseEvent _MyListDoubleClick(mListIndex, obj)
            End If
        Else
            ' シングルクリック処理
            If (mListIndex < List.Count) Then
                Dim obj As cComboData = List(mListIndex)
                RaiseEvent _MyListClick(mListIndex, obj)
            End If
        End If

        mIsDoubleClick = False
    End Sub

    ''' <summary>
    ''' Same button-to-row mapping as ComMyButton_Click, without changing any selection; returns -1
    ''' when no button matches.
    ''' </summary>
    Private Function findClickButton(ByVal myButton As MyButton) As Int32
        Dim idx As Int32 = -1
        For Each co As Object In Panel1.Controls
            Dim bt As MyButton = TryCast(co, MyButton)
            If (bt IsNot Nothing) Then
                If (myButton.Tag.ToString = bt.Tag.ToString) Then
                    idx = VScrollBar1.Value + _
                            fc.ToInt(CStr(bt.Tag), False) - 1
                    Exit For
                End If
            End If
        Next

        Return idx
    End Function
    ' #####################################################################
    ' 展開行のダブルクリックによる展開状態を反転させる
    ' #####################################################################
    Private Sub ComMyButton_展開行DoubleClicking(ByVal sender As MyButton, ByRef is展開行のクリック As Boolean)
        ' クリックされているボタンインデックス
        Dim btnIndex As Int32 = findClickButton(sender)

        ' クリックされた行インデックス
        If (0 <= btnIndex AndAlso btnIndex < List.Count) Then
            ' Sets the ByRef flag to True only when the double-clicked button shows a parent row;
            ' otherwise the flag is left as the button passed it.
            If (Is展開行(List(btnIndex))) Then
                ' 展開・折り畳み操作を行う
                is展開行のクリック = True
            End If
        End If
    End Sub

    ' #####################################################################
    ' 展開行の展開・折り畳み操作を行う
    ' #####################################################################
    Private Sub ComMyButton_展開ボタンクリック(ByVal sender As MyButton, ByVal x As Integer, ByVal y As Integer, _
                                                ByVal isDoubleClick As Boolean, ByRef is処理済み As Boolean)
        ' クリックされているボタンインデックス
        Dim btnIndex As Int32 = findClickButton(sender)

        ' クリック
        If (0 <= btnIndex AndAlso btnIndex < List.Count) Then
            ' Clicks within 0..15 on both axes hit the marker area. A single click there clears
            ' the selection, flips Is展開あり on each top-level item with the row's 内部キー and rebuilds
            ' the list, so the marker changes between ＋ and －. A double click there is only
            ' reported as handled.
            If (Is展開行(List(btnIndex))) Then
                ' クリックされた行インデックス

                ' 展開・折り畳み操作を行う
                If (0 <= x AndAlso x <= 15 AndAlso 0 <= y AndAlso y <= 15) Then
                    ' 「展開・巻き上げ」ボタンのクリック時

                    If (isDoubleClick) Then
                        ' ダブルクリック処理
                        is処理済み = True
                        Return
                    End If

                    mListIndex = -1

                    ' Only top-level items are searched, so the keys of children never toggle
                    ' anything.
                    For Each td As TreeView_Data In Items
                        If (List(btnIndex).内部キー = td.内部キー) Then
                            td.Is展開あり = Not td.Is展開あり
                        End If
                    Next
                    Items = mItems
                End If

                ' Single clicks anywhere on a parent row are reported as handled, while double
                ' clicks outside the marker area are left unhandled.
                If (Not isDoubleClick) Then
                    is処理済み = True
                End If
            End If
        End If
    End Sub

    ' #####################################################################
    ' クリック前
    ' #####################################################################
    Private Sub ComMyButton_BeforeClick(ByVal sender As MyButton, ByRef isCancel As Boolean)
        ' Runs before the button's click. It publishes the clicked row in
        ' BeforeClick_SelectedIndex and blocks ListIndex until ComMyButton_Click arrives. It
        ' passes the currently selected row, not the clicked one, to _MyListClicking, or Nothing
        ' when there is none.
        If (sender Is Nothing) Then Return

        ' クリックされているボタンインデックス
        BeforeClick_SelectedIndex = findClickButton(sender)

        If (0 <= mListIndex AndAlso mListIndex < List.Count) Then
            Dim obj As cComboData = List(mListIndex)
            ' 利用中に処理を無効化する指定
            mIsDisable_Between_Clicking_And_Click = True
            RaiseEvent _MyListClicking(sender, isCancel, obj)
        Else
            ' 利用中に処理を無効化する指定
            mIsDisable_Between_Clicking_And_Click = True
            RaiseEvent _MyListClicking(sender, isCancel, Nothing)
        End If

        ' A cancelling handler lifts the block at once.
        If (isCancel) Then
            ' キャンセル処理
            mIsDisable_Between_Clicking_And_Click = False
        End If

        ' BeforeClick_SelectedIndex holds the clicked row only while the _MyListClicking handlers
        ' run.
        BeforeClick_SelectedIndex = -1
    End Sub
    ' #####################################################################
    ' コントロールの再配置
    ' #####################################################################
    Private Sub repositioning()
        ' Called on row height or gap changes and on resize. Buttons lying below the scroll bar's
        ' bottom plus gap and a 4-pixel margin are removed, and the rest are placed again at (Tag
        ' - 1) * (height + gap). New buttons are added only when nothing was removed.
        MyButton1.Width = Panel1.Width - VScrollBar1.Width

        m行数 = 1
        Const nMargin As Int32 = 4
        Dim vMin As Int32 = Me.m行の高さ
        Dim topX As Int32 = MyButton1.Top
        ' When one row is as tall as the scroll bar, no button is moved, added or removed and m行数
        ' stays 1.
        If (vMin >= VScrollBar1.Height) Then
        Else
            Dim lstDel As New List(Of MyButton)
            For Each co As Object In Panel1.Controls
                Dim cmb As MyButton = TryCast(co, MyButton)
                If (cmb IsNot Nothing) Then

                    ' フォームより下にあるコントロールは削除する
                    If (cmb.Top > VScrollBar1.Top + VScrollBar1.Height + m行間 + nMargin) Then
                        lstDel.Add(cmb)
                    Else
                        ' topX ends one slot below the lowest kept button, where the next new
                        ' button goes, e.g. Tag 3 with height 17 and gap 0 gives 51.
                        m行数 = fc.ToInt(CStr(cmb.Tag), False)
                        setMyButton(m行数, _
                                    (m行数 - 1) * (Me.m行の高さ + Me.m行間), _
                                    cmb)

                        If (m行数 * (Me.m行の高さ + Me.m行間)) > topX Then _
                                topX = (m行数 * (Me.m行の高さ + Me.m行間))
                    End If
                End If
            Next

            ' After removals the method ends without recounting, so m行数 keeps the Tag of the last
            ' kept button visited.
            If (0 < lstDel.Count) Then
                For Each del As MyButton In lstDel
                    Panel1.Controls.Remove(del)
                Next
            Else
                '---- 新規に領域を足していく
                Do While topX + Me.m行の高さ + m行間 <= VScrollBar1.Top + VScrollBar1.Height
                    m行数 = m行数 + 1

                    Dim addCom As New MyButton
                    AddHandler addCom._MyClicking, AddressOf ComMyButton_BeforeClick
                    AddHandler addCom._MyClick, AddressOf ComMyButton_Click
                    AddHandler addCom._MyDoubleClick, AddressOf ComMyButton_DoubleClick
                    AddHandler addCom._MyPainting, _
                            New MyButton._MyPaintingEventHandler(AddressOf MyButton1_MyBeforePaint)
                    AddHandler addCom._MyPainted, _
                            New MyButton._MyPaintedEventHandler(AddressOf MyButton1_MyAfterPaint)
                    AddHandler addCom._MyTreeListDoubleClicking, New MyButton._MyTreeListDoubleClickingEventHandler(AddressOf ComMyButton_展開行DoubleClicking)
                    AddHandler addCom._MyTreeList展開部分クリック, New MyButton._MyTreeList展開部分クリックEventHandler(AddressOf ComMyButton_展開ボタンクリック)
                    Panel1.Controls.Add(addCom)

                    setMyButton(m行数, topX, addCom)
                    ' 行のデータ
                    topX = topX + Me.m行の高さ + m行間
                Loop

                ' 表示対象の行数を再設定する
                m行数 = Fix((VScrollBar1.Height + 0) / Me.m行の高さ + 0.99999)
                ' m行数 was just set from height alone: Fix(H / h + 0.99999) rounds up, counting a
                ' partly visible row, e.g. 175 / 17 gives 11 while 170 / 17 gives 10; the gap is
                ' not included.
                If (19 = m行数) Then
                    m行数 = m行数
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each button shows row VScrollBar1.Value + Tag - 1: rows in range are enabled, given the row
    ''' text and marked selected when they match mListIndex, while buttons past the end are blanked
    ''' and disabled.
    ''' </summary>
    Public Overrides Sub Refresh()
        If (mIsNoInvalidateFlag) Then Return

        For Each co As Object In Panel1.Controls
            Dim bt As MyButton = TryCast(co, MyButton)
            If (bt IsNot Nothing) Then
                With bt
                    Dim lstIndex As Int32 = VScrollBar1.Value + _
                            fc.ToInt(CStr(bt.Tag), False) - 1
                    If (0 <= lstIndex And lstIndex < List.Count) Then
                        ' 選択可能 or 選択不可なアイテム
                        .Enabled = True
                        ._My文字列 = List(lstIndex).ToString
                        If (lstIndex = mListIndex) Then
                            ._MyIs選択状態 = True
                        Else
                            ._MyIs選択状態 = False
                        End If
                    Else
                        ' 無効な空アイテム
                        Me._My無効_表面色 = Me._My通常_表面明色
                        Me._My無効_左上枠色 = Me._My通常_表面明色
                        Me._My無効_右下枠色 = Me._My通常_表面明色

                        ._My文字列 = ""
                        .Enabled = False
                    End If

                    ' All state colours are pushed to each button on every refresh, with the
                    ' normal face taken from the bright colour, so changes to the colour
                    ' properties appear here.
                    ._My通常_文字色 = Me._My通常_文字色
                    ._My通常_表面色 = Me._My通常_表面明色
                    ._My通常_左上枠色 = Me._My通常_左上枠色
                    ._My通常_右下枠色 = Me._My通常_右下枠色
                    ._Myフォーカス_文字色 = Me._Myフォーカス_文字色
                    ._Myフォーカス_表面色 = Me._Myフォーカス_表面色
                    ._Myフォーカス_左上枠色 = Me._Myフォーカス_左上枠色
                    ._Myフォーカス_右下枠色 = Me._Myフォーカス_右下枠色
                    ._My選択中_文字色 = Me._My選択中_文字色
                    ._My選択中_表面色 = Me._My選択中_表面色
                    ._My選択中_左上枠色 = Me._My選択中_左上枠色
                    ._My選択中_右下枠色 = Me._My選択中_右下枠色
                    ._My無効_文字色 = Me._My無効_文字色
                    ._My無効_表面色 = Me._My無効_表面色
                    ._My無効_左上枠色 = Me._My無効_左上枠色
                    ._My無効_右下枠色 = Me._My無効_右下枠色

                    .Refresh()
                End With
            End If
        Next
    End Sub
    ' MyButton1と同じ諸元を設定する
    Private Sub setMyButton(ByVal Index As Integer, ByVal pTop As Integer, _
                            ByRef toButton As MyButton)

        ' Gives a button its number: Name and Tag carry Index, the Tag as the text that
        ' ComMyButton_Click compares, and in design mode the text shows a row placeholder.
        ' Colours, font, text position, size and Left come from MyButton1, and the button stays
        ' disabled until Refresh finds a row for it.
        Dim fr As MyButton = MyButton1
        With toButton
            .Name = BUTTON_NAME & Index
            .Tag = CStr(Index)
            If fc._Isデザインモード Then
                ._My文字列 = String.Format("({0}行目)", Index)
            Else
                ._My文字列 = ""
            End If
            ._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作

            ._Myフォーカス_右下枠色 = fr._Myフォーカス_右下枠色
            ._Myフォーカス_左上枠色 = fr._Myフォーカス_左上枠色
            ._Myフォーカス_表面色 = fr._Myフォーカス_表面色
            ._Myフォーカス_文字色 = fr._Myフォーカス_文字色
            ._My選択中_右下枠色 = fr._My選択中_右下枠色
            ._My選択中_左上枠色 = fr._My選択中_左上枠色
            ._My選択中_表面色 = fr._My選択中_表面色
            ._My選択中_文字色 = fr._My選択中_文字色
            ._My通常_右下枠色 = fr._My通常_右下枠色
            ._My通常_左上枠色 = fr._My通常_左上枠色
            ._My通常_表面色 = fr._My通常_表面色
            ._My通常_文字色 = fr._My通常_文字色
            ._My文字表示位置 = fr._My文字表示位置
            ._My文字列フォント = fr._My文字列フォント
            ._My無効_右下枠色 = fr._My無効_右下枠色
            ._My無効_左上枠色 = fr._My無効_左上枠色
            ._My無効_表面色 = fr._My無効_表面色
            ._My無効_文字色 = fr._My無効_文字色

            .Top = pTop
            .Width = fr.Width
            .Height = fr.Height
            .Left = fr.Left
            .Enabled = False
        End With

    End Sub
    ''' <summary>
    ''' Resizing the scroll bar changes how many rows fit, so the buttons are laid out again.
    ''' </summary>
    Private Sub VScrollBar1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VScrollBar1.SizeChanged
        repositioning()
    End Sub

    ''' <summary>
    ''' Every scroll change reports the new top row and repaints, unless BeginUpdate is active; a
    ''' change skipped then is not reported later by EndUpadte.
    ''' </summary>
    Private Sub VScrollBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VScrollBar1.ValueChanged

        If (mIsNoInvalidateFlag) Then
            Return
        End If

        RaiseEvent _MyListVScrollChange(sender, VScrollBar1.Value)

        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Sets the top row directly, without the checks and clamping that _My行頭Index applies.
    ''' </summary>
    Public Sub SetVScroll_TopIndex(ByVal topIndex As Integer)
        VScrollBar1.Value = topIndex
    End Sub

    ''' <summary>
    ''' Forwards _MyPainted only for buttons painted in the disabled state, which Refresh uses for
    ''' empty rows.
    ''' </summary>
    Private Sub MyButton1_MyAfterPaint(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, _
                                       ByVal Status As en.ボタン_表示状態, _
                                       ByVal g3dList As Microsoft.VisualBasic.Collection) Handles MyButton1._MyPainted
        If (mIsNoInvalidateFlag) Then
            Return
        End If

        If (Status = en.ボタン_表示状態.無効) Then
            RaiseEvent _MyPainted(sender, g, Status, g3dList)
        End If
    End Sub

    ''' <summary>
    ''' Paints row VScrollBar1.Value + Tag - 1 as MySelectList does: _MyPainting lets the owner draw
    ''' (IsNoDisp skips the default); otherwise each text piece of the row, marker included, is
    ''' added to g3dList in the colours of the button's state.
    ''' </summary>
    Private Sub MyButton1_MyBeforePaint(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection)
        If mIsNoInvalidateFlag Then Exit Sub
        Dim Index As Integer = VScrollBar1.Value + fc.ToInt(CStr(sender.Tag), False) - 1
        If Index < 0 OrElse List.Count <= Index Then Exit Sub
        Dim cd As cComboData = List(Index)
        RaiseEvent _MyPainting(sender, g, Status, cd, IsNoDisp, g3dList)
        If IsNoDisp Then Exit Sub
        For Each ci As cComboData.ComboTextItem In cd.表示テキスト情報
            Dim d As xData.g3D_Data
            d.文字列 = ci.表示テキスト
            d.文字表示X座標 = ci.表示位置
            d.文字表示位置 = en.表示位置.左寄せ
            d.文字フォント = sender._My文字列フォント
            Select Case Status
                Case en.ボタン_表示状態.選択
                    d.文字色 = sender._My選択中_文字色 : d.表面色 = sender._My選択中_表面色
                    d.明影色 = sender._My選択中_左上枠色 : d.暗影色 = sender._My選択中_右下枠色
                Case en.ボタン_表示状態.フォーカス
                    ' Normal and focus states keep each piece's own colour, while selected and
                    ' disabled states use the button's state text colour; every piece also carries
                    ' the state's face and frame colours.
                    d.文字色 = ci.表示色 : d.表面色 = sender._Myフォーカス_表面色
                    d.明影色 = sender._Myフォーカス_左上枠色 : d.暗影色 = sender._Myフォーカス_右下枠色
                Case en.ボタン_表示状態.無効
                    d.文字色 = sender._My無効_文字色 : d.表面色 = sender._My無効_表面色
                    d.明影色 = sender._My無効_左上枠色 : d.暗影色 = sender._My無効_右下枠色
                Case Else
                    d.文字色 = ci.表示色 : d.表面色 = sender._My通常_表面色
                    d.明影色 = sender._My通常_左上枠色 : d.暗影色 = sender._My通常_右下枠色
            End Select
            g3dList.Add(d)
        Next
    End Sub


    ''' <summary>
    ''' An empty source list is created only at run time; in design mode mItems stays Nothing until
    ''' Items or ItemsAdd sets it.
    ''' </summary>
    Private Sub MyTreeList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 実行時のみ
        If Not fc._Isデザインモード Then
            ' 要素が実行時のみ存在する変数を実行時のみ初期化
            mItems = New List(Of TreeView_Data)
        End If
    End Sub
    Private Sub MySelectList_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        repositioning()
    End Sub

    Private Sub Panel1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseWheel
        ' A wheel event outside the control's bounds hands focus to the parent and does not
        ' scroll.
        If (e.X < 0 OrElse e.X > Me.Width) Or
                (e.Y < 0 OrElse e.Y > Me.Height) _
            Then
            Me.Parent.Focus()
            Return
        End If

        ' Scrolls one row per 120 of Delta, upwards for positive Delta: Delta 240 with a top of 10
        ' gives 8. The result is clamped to Minimum and to Maximum - LargeChange + 1, the last top
        ' that fills the window, e.g. 20 for Maximum 29 and LargeChange 10.
        Dim ident As Int32 = CInt(e.Delta * 1 / 120) * -1 + VScrollBar1.Value
        If (ident < VScrollBar1.Minimum) Then ident = VScrollBar1.Minimum
        If (ident + VScrollBar1.LargeChange > VScrollBar1.Maximum + 1) Then ident = VScrollBar1.Maximum - VScrollBar1.LargeChange + 1
        VScrollBar1.Value = ident
    End Sub

    ''' <summary>
    ''' Lets another control forward its wheel: the position is replaced by 0,0 so the bounds check
    ''' passes, while the clicks and delta are kept.
    ''' </summary>
    Public Sub _MyWheel(ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim ee As New System.Windows.Forms.MouseEventArgs( _
                                Windows.Forms.MouseButtons.None, e.Clicks, 0, 0, e.Delta)

        Panel1_MouseWheel(Nothing, ee)
    End Sub

    ''' <summary>
    ''' One top-level or child entry of the tree: text pieces with colour and x position, an
    ''' internal key matched by ListSelect and the expand handler, the expanded flag read by Items,
    ''' and child entries shown one level deep.
    ''' </summary>
    Public Class TreeView_Data
        Public Is展開あり As Boolean
        Public 表示テキスト情報 As New List(Of ComboTextItem)
        Public 内部キー As String
        Public 行_種別 As 行_種別_展開行など
        Public 行_展開状況 As 行_展開状況など
        Public 子リスト As New List(Of TreeView_Data)

        Public Sub New(ByVal p行の種別 As 行_種別_展開行など, ByVal p表示テキスト1 As String, _
                       ByVal p件数表示文字列 As String, ByVal p件数表示色 As Color, ByVal p件数表示位置 As Integer, _
                       ByVal p内部キー As String)
            ' Text piece 0 is uncoloured at position 0, and the count text is added as piece 1,
            ' the slot the Items setter turns into the child count.
            _MyAddItem(p表示テキスト1, False, Color.Black, 0)
            内部キー = p内部キー
            行_種別 = p行の種別
            行_展開状況 = 行_展開状況など.未展開
            _MyAddItem(p件数表示文字列, True, p件数表示色, p件数表示位置)
        End Sub
        ''' <summary>
        ''' タイトル行を初期化する
        ''' </summary>
        Public Sub New(ByVal p表示テキスト1 As String, _
                       ByVal p内部キー As String)
            _MyAddItem(p表示テキスト1, False, Color.Black, 0)
            内部キー = p内部キー
        End Sub

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="p表示テキスト1"></param>
        ''' <param name="p表示色1"></param>
        ''' <param name="p表示位置1"></param>
        ''' <remarks></remarks>
        Public Sub New(ByVal p表示テキスト1 As String, ByVal p表示色1 As Color, _
                       ByVal p表示位置1 As Int32, _
                       ByVal p内部キー As String)
            ' A single coloured piece, with no count slot.
            _MyAddItem(p表示テキスト1, True, p表示色1, p表示位置1)
            内部キー = p内部キー
        End Sub
        ''' <summary>
        ''' Two coloured pieces; the second is piece 1, which becomes the count column when the
        ''' entry has children.
        ''' </summary>
        Public Sub New(ByVal p表示テキスト1 As String, ByVal p表示色1 As Color, _
                       ByVal p表示位置1 As Int32, _
                       ByVal p表示テキスト2 As String, ByVal p表示色2 As Color, _
                       ByVal p表示位置2 As Int32, _
                       ByVal p内部キー As String)
            _MyAddItem(p表示テキスト1, True, p表示色1, p表示位置1)
            _MyAddItem(p表示テキスト2, True, p表示色2, p表示位置2)
            内部キー = p内部キー
        End Sub
        ''' <summary>
        ''' Three coloured pieces; the second becomes the count column when the entry has children.
        ''' </summary>
        Public Sub New(ByVal p表示テキスト1 As String, ByVal p表示色1 As Color, _
                       ByVal p表示位置1 As Int32, _
                       ByVal p表示テキスト2 As String, ByVal p表示色2 As Color, _
                       ByVal p表示位置2 As Int32, _
                       ByVal p表示テキスト3 As String, ByVal p表示色3 As Color, _
                       ByVal p表示位置3 As Int32, _
                       ByVal p内部キー As String)
            _MyAddItem(p表示テキスト1, True, p表示色1, p表示位置1)
            _MyAddItem(p表示テキスト2, True, p表示色2, p表示位置2)
            _MyAddItem(p表示テキスト3, True, p表示色3, p表示位置3)
            内部キー = p内部キー
        End Sub
        Public Structure ComboTextItem
            Public 表示テキスト As String
            Public Is色指定 As Boolean
            Public 表示色 As Color
            Public 表示位置 As Integer
        End Structure
        ''' <summary>
        ''' Appends one piece; its index in 表示テキスト情報 is its order of adding, which matters because
        ''' piece 1 is treated as the count text.
        ''' </summary>
        Public Sub _MyAddItem(ByVal p表示テキスト As String, _
                              ByVal pIs色指定 As Boolean, ByVal p表示色 As Color, _
                              ByVal p表示位置 As Int32)
            Dim pItem As ComboTextItem
            pItem.表示テキスト = p表示テキスト
            pItem.表示色 = p表示色
            pItem.Is色指定 = pIs色指定
            pItem.表示位置 = p表示位置
            表示テキスト情報.Add(pItem)
        End Sub
    End Class

    ''' <summary>
    ''' Row index of the button being clicked, set only while ComMyButton_BeforeClick raises
    ''' _MyListClicking and -1 afterwards.
    ''' </summary>
    Public BeforeClick_SelectedIndex As Int32

    ''' <summary>
    '''クリック前イベント
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="isCancel"></param>
    ''' <param name="obj">[in,out]コンボボックスの値</param>
    ''' <remarks></remarks>
    Public Event _MyListClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)

    ''' <summary>
    ''' ダブルクリックイベント
    ''' </summary>
    ''' <param name="Index"></param>
    ''' <remarks></remarks>
    Public Event _MyListDoubleClick(ByVal Index As Integer, ByRef obj As cComboData)

    ''' <summary>
    ''' クリックイベント
    ''' </summary>
    ''' <param name="Index"></param>
    ''' <remarks></remarks>
    Public Event _MyListClick(ByVal Index As Integer, ByRef obj As cComboData)


    ''' <summary>
    ''' Handlers receive the row being drawn; setting IsNoDisp skips the default pieces, and
    ''' anything they add to g3dList comes before the default pieces.
    ''' </summary>
    Public Event _MyPainting(ByVal sender As MyButton, _
                             ByVal g As System.Drawing.Graphics, _
                             ByVal Status As en.ボタン_表示状態, _
                             ByRef cd As cComboData, _
                             ByRef IsNoDisp As Boolean, _
                             ByRef g3dList As Microsoft.VisualBasic.Collection)

    ''' <summary>
    ''' 描画後イベント
    ''' </summary>
    ''' <param name="sender">イベント発生元(MyButton)</param>
    ''' <param name="g">GDI対象オブジェクト</param>
    ''' <param name="Status">状態</param>
    ''' <param name="g3dList">表示登録された３次元文字の情報</param>
    ''' <remarks></remarks>
    Public Event _MyPainted(ByVal sender As MyButton, _
                            ByVal g As System.Drawing.Graphics, _
                            ByVal Status As en.ボタン_表示状態, _
                            ByVal g3dList As Microsoft.VisualBasic.Collection)

    ''' <summary>
    ''' VScrollBar1の変化イベント
    ''' </summary>
    ''' <param name="sender"> イベント発生元(VScrollBar1)</param>
    ''' <param name="topListIndex"> 変化後の行頭Index</param>
    ''' <remarks></remarks>
    Public Event _MyListVScrollChange(ByVal sender As Object, ByVal topListIndex As Int32)

    ''' <summary>
    ''' 行の状態
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum 行_展開状況など
        未展開 = 0
        展開済 = 1
    End Enum

    ''' <summary>
    ''' 行の種別
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum 行_種別_展開行など
        通常の行 = 0
        展開行 = 1
    End Enum

End Class
