''' <summary>コンボボックスに似せたボタンリスト</summary>
''' <remarks>他のフォームよりコントロールを貼り付ける際は参照が見つかりません、と出た場合はデザイナから貼り付ける</remarks>
Public Class MySelectList

    ''' <summary>マウスボイールによる擬似スクロール</summary>
    Private Sub Panel1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseWheel
        ' Wheel events whose pointer lies outside the control's own bounds give focus to the
        ' parent and do nothing else. _MyWheel passes X and Y of 0, so forwarded wheel events
        ' always pass this check.
        If e.X < 0 OrElse e.X > Me.Width OrElse _
           e.Y < 0 OrElse e.Y > Me.Height Then
            Me.Parent.Focus()   'エンターされていなくてもフォーカスが当たっているようにする
            Exit Sub            'ボタンリストの外ならリターン
        End If
        Dim newValue As Integer
        ' One wheel notch (Delta 120) moves the top row by one, and the sign is flipped so
        ' wheeling up scrolls toward row 0. For example, Delta -240 with Value 3 gives 3 + 2 = 5.
        ' CInt rounds the quotient, so a partial Delta such as 60 gives 0.5, which rounds to 0 and
        ' does not move.
        newValue = CInt(e.Delta * 1 / 120) * -1 + VScrollBar1.Value
        If newValue < VScrollBar1.Minimum Then newValue = VScrollBar1.Minimum
        ' Clamp the top row so the last page stays full. With 20 items, Maximum 19 and LargeChange
        ' 5, the highest value allowed is 19 - 5 + 1 = 15, which shows rows 15 to 19.
        If (newValue + VScrollBar1.LargeChange > VScrollBar1.Maximum + 1) Then
            newValue = (VScrollBar1.Maximum - VScrollBar1.LargeChange) + 1
        End If
        ' Setting Value raises ValueChanged, which redraws the buttons through Refresh.
        VScrollBar1.Value = newValue
    End Sub
    ''' <summary>
    ''' Lets other controls forward their wheel events here. The position is replaced with (0,0) so
    ''' the bounds check in the wheel handler passes.
    ''' </summary>
    Public Sub _MyWheel(ByVal e As MouseEventArgs)
        e = New MouseEventArgs(Windows.Forms.MouseButtons.None, e.Clicks, 0, 0, e.Delta)
        Panel1_MouseWheel(Nothing, e)
    End Sub

    ''' <summary>
    ''' Raised by ComMyButton_BeforeClick before a row becomes selected, and handlers may set
    ''' isCancel. When a row is already selected, obj and the last argument both receive the row
    ''' being clicked and the third receives the current row. Otherwise obj and the third argument
    ''' are Nothing.
    ''' </summary>
    Public Event _MyListClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData, ByRef クリック直前のObj As cComboData, ByRef クリックされようとしているObj As cComboData)
    ''' <summary>リストをクリック時(コンボボックは項目選択)</summary>
    ''' <param name="Index">左上が0始まりのリスト上のIndex</param>
    Public Event _MyListClick(ByVal Index As Integer, ByRef obj As cComboData)
    ''' <summary>リストをダブルクリック時</summary>
    ''' <param name="Index">左上が0始まりのリスト上のIndex</param>
    Public Event _MyListDoubleClick(ByVal Index As Integer, ByRef obj As cComboData)
    ''' <summary>
    ''' Raised for each button that shows a list item, before its text items are built. A handler
    ''' may change cd, add its own drawing data to g3dList, or set IsNoDisp to skip the default
    ''' text.
    ''' </summary>
    Public Event _MyPainting(ByVal sender As MyButton, ByVal Index As Integer, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection)
    '------------------------------------
    '定数開始

    Dim BUTTON_NAME As String = "MyButton"

    ''' <summary>ボタンの行間[0]</summary>
    Private m行間 As Integer = 0
    ''' <summary>
    ''' The setter rebuilds the button layout at once, because the row pitch is the height plus this
    ''' gap.
    ''' </summary>
    Public Property _My行間() As Integer
        Get
            Return m行間
        End Get
        Set(ByVal value As Integer)
            m行間 = value
            repositioning()
        End Set
    End Property

    ''' <summary>ボタンの高さ[17]</summary>
    Private m行の高さ As Integer = 17
    Public Property _My行の高さ() As Integer
        Get
            Return m行の高さ
        End Get
        Set(ByVal value As Integer)
            ' Sets the row pitch together with _My行間, and MyButton1's height, which setMyButton
            ' copies to each button.
            m行の高さ = value
            Me.MyButton1.Height = value
            repositioning()
        End Set
    End Property

    ''' <summary>現在見えているリストの行数</summary>
    Private m行数 As Integer = 0   '現在見えている行数
    ''' <summary>
    ''' Recomputed by repositioning from the buttons that fit above the scrollbar's bottom edge.
    ''' Scrolling and the item count use it as the page size.
    ''' </summary>
    Public ReadOnly Property _My行数() As Integer
        Get
            Return m行数

        End Get
    End Property

    Private m行頭Index As Integer

    ''' <summary>ListIndex=行頭Indexは帰ってこない</summary>
    Public Property _My行頭Index() As Integer
        Get
            ' The list index of the top visible row is the scrollbar value itself, and -1 is
            ' reported for an empty list.
            If List.Count = 0 Then
                Return -1
            Else
                Return VScrollBar1.Value
            End If
        End Get
        Set(ByVal value As Integer)

            ' Empty lists, negative values and values at or above Count are ignored.
            If List.Count = 0 OrElse List.Count <= value Then
                Exit Property
            Else
                If value < 0 Then Exit Property
                VScrollBar1.Value = value
            End If
        End Set
    End Property
    ''' <summary>クリックされたボタンのデータList上のIndex=MyButtonの"Tag"の値が帰ってくる</summary>
    Public Property ListIndex() As Integer
        Get
            If List.Count = 0 Then
                Return -1
            Else
                Return mListIndex
            End If
        End Get
        Set(ByVal value As Integer)
            ' Ignored while a _MyListClicking handler is running, so a handler that sets ListIndex
            ' cannot start a nested click.
            If mIsDisable_Between_Clicking_And_Click Then Exit Property
            If List.Count > 0 Then
                If 0 <= value AndAlso value < List.Count Then
                    'クリックされたリスト上のIndexがスクロールバーのその時点の値から画面上が見えている範囲にあればそこのボタンをクリックイベント
                    If VScrollBar1.Value <= value AndAlso value < VScrollBar1.Value + m行数 Then
                        Dim BtnNo As Integer = value - VScrollBar1.Value + 1
                        Call ComMyButton_Click(findMyButton(BtnNo), New System.EventArgs)
                        Exit Property
                    End If

                    ' Off-screen target: scroll so the target becomes the top row, but no further
                    ' than the last full page. With 20 items and 5 rows, value 18 gives moveTo 15
                    ' and button 4.
                    Dim moveTo As Integer = value
                    If moveTo + m行数 >= List.Count Then moveTo = List.Count - m行数
                    If moveTo < 0 Then moveTo = 0

                    VScrollBar1.Value = moveTo
                    If moveTo < VScrollBar1.Value + m行数 Then
                        Dim BtnNo As Integer = value - moveTo + 1
                        Call ComMyButton_Click(findMyButton(BtnNo), New System.EventArgs)
                    End If

                ElseIf value < 0 Then
                    ' A negative value clears the selection. No button's Tag string equals "00",
                    ' so every button is deselected, mListIndex stays -1 and no click event is
                    ' raised.
                    Dim dmyBtn As New MyButton
                    dmyBtn.Tag = "00"
                    Call ComMyButton_Click(dmyBtn, New System.EventArgs)
                    Exit Property
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' Matches on the numeric row Tag and returns Nothing when no button has that row.
    ''' ComMyButton_Click then exits without doing anything.
    ''' </summary>
    Private Function findMyButton(ByVal btnNo As Integer) As MyButton
        For Each obj As Object In Me.Panel1.Controls
            Dim b As MyButton = TryCast(obj, MyButton)
            If b Is Nothing Then
            Else
                If fc.ToInt(CStr(b.Tag), False) = btnNo Then Return b
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Items added straight to this list are not drawn and do not change the scroll range until
    ''' Refresh or EndUpadte runs; ListAdd does both.
    ''' </summary>
    Public List As New List(Of cComboData)
    Public Sub ListAdd(ByVal btn As cComboData)
        List.Add(btn)
        refreshScrollBar()
    End Sub
    Public Sub ListDel(ByVal Index As Integer)
        ' RemoveAt throws for an index outside the list. mListIndex keeps pointing at the same item.
        List.RemoveAt(Index)
        ' Deleting the selected item clears the selection, and deleting an earlier item shifts the
        ' index down. For example, with 5 selected, deleting 2 leaves 4.
        If mListIndex = Index Then
            mListIndex = -1
        ElseIf mListIndex > Index Then
            mListIndex -= 1
        End If
        refreshScrollBar()
    End Sub
    Private Sub refreshScrollBar()
        With VScrollBar1
            ' When the items outnumber the visible rows, the top value can range from 0 to Count -
            ' rows. For example, 12 items and 5 rows give Maximum 11, LargeChange 5, and reachable
            ' values 0 to 7.
            If List.Count > m行数 Then
                .Maximum = List.Count - 1
                .LargeChange = m行数
                .Enabled = True
            Else
                ' Everything fits on one page, so the view is pinned to the first item and the bar
                ' is disabled.
                .Minimum = 0
                .Value = 0
                .Enabled = False
            End If
        End With
        ' Refresh does nothing between BeginUpdate and EndUpadte.
        Me.Refresh()
    End Sub
    Public Sub ListClear()
        List.Clear()
        mListIndex = -1
        ' Buttons are blanked and disabled directly because the list is now empty. Their redraw is
        ' held back while an update is in progress.
        For Each obj As Object In Panel1.Controls
            Dim b As MyButton = TryCast(obj, MyButton)
            If b Is Nothing Then
            Else
                b._MyIs選択状態 = False
                b._My文字列 = ""
                b.Enabled = False
                If mIsNoInvalidateFlag = False Then b.Refresh()
            End If
        Next
        ' Collapse the scroll range to 0..0. Value is set to 0 before Maximum so the value never
        ' lies outside the range.
        With VScrollBar1
            .Minimum = 0
            .Value = .Minimum
            .Maximum = .Value
        End With
    End Sub
    ''' <summary>
    ''' Between this call and EndUpadte, Refresh and the paint handler return at once, so many
    ''' ListAdd calls cause no redraw.
    ''' </summary>
    Public Sub BeginUpdate()
        mIsNoInvalidateFlag = True
    End Sub
    ''' <summary>
    ''' Redraws once and recomputes the scroll range for everything added during the update.
    ''' </summary>
    Public Sub EndUpadte()
        mIsNoInvalidateFlag = False
        Me.Refresh()
        Me.refreshScrollBar()
    End Sub

    Dim mIsNoInvalidateFlag As Boolean = False

    Dim mListIndex As Integer = -1

    ''' <summary>
    ''' Set in ComMyButton_BeforeClick and cleared when the click arrives, when the click is
    ''' cancelled, or when the same row is clicked again.
    ''' </summary>
    Dim mIsDisable_Between_Clicking_And_Click As Boolean
    Private Sub ComMyButton_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If sender Is Nothing Then Exit Sub
        ' Routes through the single-click path. The flag makes it raise _MyListDoubleClick instead
        ' of _MyListClick, and it is cleared after the event.
        mIsDoubleClick = True
        Call ComMyButton_Click(sender, e)
    End Sub
    Private Sub ComMyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The click has arrived, so ListIndex may be set again.
        mIsDisable_Between_Clicking_And_Click = False
        If sender Is Nothing Then Exit Sub
        ' Panel1 takes focus here only when the version string contains this substring. The paint
        ' handler focuses it in the opposite case.
        If InStr(fc.aシステム関係.バージョン番号(), "5.0.178") > 0 Then
            Panel1.Focus()   'マウスによる動作を他と揃えるためＥＴＣキーを入力された状態にする=他のコントロールをONFOCUS状態
        End If
        Dim bb As MyButton = DirectCast(sender, MyButton)
        ' The selection is rebuilt from scratch. The button whose Tag string equals the sender's
        ' is selected, and its list index is top + tag - 1. For example, top 10 and tag "3" give
        ' 12.
        mListIndex = -1
        For Each obj As Object In Panel1.Controls
            Dim b As MyButton = TryCast(obj, MyButton)
            If b Is Nothing Then
            Else
                If bb.Tag.ToString = b.Tag.ToString Then
                    b._MyIs選択状態 = True
                    mListIndex = VScrollBar1.Value + fc.ToInt(CStr(b.Tag), False) - 1
                Else
                    b._MyIs選択状態 = False
                End If
                b.Refresh()
            End If
        Next
        ' When no button matched, as with the "00" dummy, the index stays -1 and no event is
        ' raised.
        If mListIndex >= 0 Then
            Dim o As cComboData = List(mListIndex)
            If (mIsDoubleClick) Then
                RaiseEvent _MyListDoubleClick(mListIndex, o)
            Else
                RaiseEvent _MyListClick(mListIndex, o)
            End If
            mIsDoubleClick = False
        End If
    End Sub
    Private Sub ComMyButton_BeforeClick(ByVal sender As MyButton, ByRef isCancel As Boolean)
        If sender Is Nothing Then Exit Sub

        ' List index of the row about to be clicked, using the same top + tag - 1 mapping as the
        ' click handler.
        Dim clickedIndex As Integer = VScrollBar1.Value + fc.ToInt(CStr(sender.Tag), False) - 1

        If 0 <= mListIndex AndAlso mListIndex < List.Count Then
            Dim clickingObj As cComboData = List(clickedIndex)
            Dim be4ClickingObj As cComboData = List(mListIndex)
            ' Blocks ListIndex changes made from inside the handler until the matching click
            ' clears the flag.
            Me.mIsDisable_Between_Clicking_And_Click = True    'クリック後にRESETされる=再帰が起きないように
            RaiseEvent _MyListClicking(sender, isCancel, clickingObj, be4ClickingObj, clickingObj)
        Else
            Dim clickingObj As cComboData = List(clickedIndex)
            Me.mIsDisable_Between_Clicking_And_Click = True    'クリック後にRESETされる=再帰が起きないように
            RaiseEvent _MyListClicking(sender, isCancel, Nothing, Nothing, clickingObj)
        End If
        ' When the handler cancelled, or the same row was clicked again, the flag is cleared here
        ' instead of in ComMyButton_Click.
        If isCancel OrElse clickedIndex = mListIndex Then mIsDisable_Between_Clicking_And_Click = False
    End Sub

    Private Sub repositioning()
        ' Buttons fill the panel width beside the scrollbar; setMyButton copies this width from
        ' MyButton1 to every row.
        MyButton1.Width = Panel1.Width - VScrollBar1.Width

        ' The row count is rebuilt from the buttons that are kept or added. x tracks the top where
        ' the next new row would go.
        m行数 = 1
        Dim HEIGHT As Integer = Me.m行の高さ
        Dim x As Integer = MyButton1.Top
        Dim delBtnList As New List(Of MyButton)
        ' Layout is rebuilt only when a row is shorter than the scrollbar. Otherwise the existing
        ' buttons and row count 1 are left as they are.
        If HEIGHT < VScrollBar1.Height Then
            '以下前回の行数だけボタンを制御し行高さ調整
            For Each obj As Object In Panel1.Controls
                Dim bb As MyButton = TryCast(obj, MyButton)
                If bb Is Nothing Then
                Else
                    ' Buttons whose top lies more than the gap plus 10 px below the scrollbar's
                    ' bottom are collected for removal. Each kept button moves to (tag - 1) *
                    ' (height + gap), and m行数 takes the tag of the last one visited.
                    If bb.Top > VScrollBar1.Top + VScrollBar1.Height + m行間 + 10 Then 'スクロールバーの下にあるボタンは消す
                        delBtnList.Add(bb)
                    Else
                        m行数 = fc.ToInt(CStr(bb.Tag), False)
                        setMyButton(m行数, (m行数 - 1) * (m行の高さ + m行間), bb)
                        ' x becomes the bottom of the lowest kept row. For example, tag 3 with
                        ' height 17 and gap 0 gives 51.
                        If (m行数 * (m行の高さ + m行間)) > x Then
                            x = m行数 * (m行の高さ + m行間)
                        End If
                    End If
                End If
            Next
            ' Removed buttons are unhooked from every handler before disposal. In a pass that
            ' removes buttons, no new ones are added.
            If delBtnList.Count > 0 Then
                For Each bb As MyButton In delBtnList
                    Panel1.Controls.Remove(bb)
                    RemoveHandler bb._MyClicking, AddressOf ComMyButton_BeforeClick
                    RemoveHandler bb._MyClick, AddressOf ComMyButton_Click
                    RemoveHandler bb._MyDoubleClick, AddressOf ComMyButton_DoubleClick
                    RemoveHandler bb._MyPainting, AddressOf MyButton1_MyBeforePaint
                    bb.Dispose()
                Next
            Else
                '以下行高さに伴ってボタン追加
                While (x + HEIGHT + m行間) <= (VScrollBar1.Top + VScrollBar1.Height)
                    m行数 += 1
                    ' Each new button is wired to the same handlers as MyButton1 and tagged with
                    ' the new row number.
                    Dim ib As New MyButton
                    AddHandler ib._MyClicking, AddressOf ComMyButton_BeforeClick
                    AddHandler ib._MyClick, AddressOf ComMyButton_Click
                    AddHandler ib._MyDoubleClick, AddressOf ComMyButton_DoubleClick
                    AddHandler ib._MyPainting, AddressOf MyButton1_MyBeforePaint
                    Panel1.Controls.Add(ib)
                    setMyButton(m行数, x, ib)
                    x = x + HEIGHT + m行間
                End While
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps each button to list index top + tag - 1. For example, top 15 with 20 items makes tags 1
    ''' to 5 show items 15 to 19. Rows past the end are blanked and disabled.
    ''' </summary>
    Public Overrides Sub Refresh()
        If mIsNoInvalidateFlag Then Exit Sub
        For Each obj As Object In Panel1.Controls
            Dim bb As MyButton = TryCast(obj, MyButton)
            If bb Is Nothing Then
            Else
                With bb
                    Dim i As Integer = VScrollBar1.Value + fc.ToInt(CStr(bb.Tag), False) - 1
                    If (0 <= i) And (i < List.Count) Then
                        .Enabled = True
                        ._My文字列 = List(i).ToString
                        ' Highlighting follows mListIndex, so after scrolling the selected item
                        ' stays highlighted only while it is on screen.
                        If i = mListIndex Then
                            ._MyIs選択状態 = True
                        Else
                            ._MyIs選択状態 = False
                        End If
                    Else
                        ._My文字列 = ""
                        .Enabled = False
                    End If
                    ' The color properties are pushed to every button on each Refresh, because
                    ' their setters only store the value.
                    ._My通常_文字色 = _My通常_文字色
                    ._My通常_表面色 = _My通常_表面色
                    ._My通常_左上枠色 = _My通常_左上枠色
                    ._My通常_右下枠色 = _My通常_右下枠色

                    ._Myフォーカス_文字色 = _Myフォーカス_文字色
                    ._Myフォーカス_表面色 = _Myフォーカス_表面色
                    ._Myフォーカス_左上枠色 = _Myフォーカス_左上枠色
                    ._Myフォーカス_右下枠色 = _Myフォーカス_右下枠色

                    ._My選択中_文字色 = _My選択中_文字色
                    ._My選択中_表面色 = _My選択中_表面色
                    ._My選択中_左上枠色 = _My選択中_左上枠色
                    ._My選択中_右下枠色 = _My選択中_右下枠色

                    ._My無効_文字色 = _My無効_文字色
                    ._My無効_表面色 = _My無効_表面色
                    ._My無効_左上枠色 = _My無効_左上枠色
                    ._My無効_右下枠色 = _My無効_右下枠色
                    .Refresh()
                End With
            End If
        Next

    End Sub

    Private Sub setMyButton(ByVal Index As Integer, ByVal pTop As Integer, ByRef toButton As MyButton)
        With toButton    'Button
            ' The Tag holds the 1-based row number as a string, which all index arithmetic parses
            ' back.
            .Tag = CStr(Index)
            ' In the designer each row shows a placeholder label; at run time it stays blank until
            ' Refresh fills it.
            If fc._Isデザインモード() Then
                ._My文字列 = String.Format("({0}行目)", Index)
            Else
                ._My文字列 = ""
            End If
            ._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
            ' Appearance is copied from MyButton1, which acts as the template, not from this
            ' control's color properties. Refresh then applies those properties over it.
            ._Myフォーカス_右下枠色 = Me.MyButton1._Myフォーカス_右下枠色
            ._Myフォーカス_左上枠色 = Me.MyButton1._Myフォーカス_左上枠色
            ._Myフォーカス_表面色 = Me.MyButton1._Myフォーカス_表面色
            ._Myフォーカス_文字色 = Me.MyButton1._Myフォーカス_文字色

            ._My選択中_右下枠色 = Me.MyButton1._My選択中_右下枠色
            ._My選択中_左上枠色 = Me.MyButton1._My選択中_左上枠色
            ._My選択中_表面色 = Me.MyButton1._My選択中_表面色
            ._My選択中_文字色 = Me.MyButton1._My選択中_文字色

            ._My通常_右下枠色 = Me.MyButton1._My通常_右下枠色
            ._My通常_左上枠色 = Me.MyButton1._My通常_左上枠色
            ._My通常_表面色 = Me.MyButton1._My通常_表面色
            ._My通常_文字色 = Me.MyButton1._My通常_文字色

            ._My文字表示位置 = Me.MyButton1._My文字表示位置
            ._My文字列フォント = Me.MyButton1._My文字列フォント

            ._My無効_右下枠色 = Me.MyButton1._My無効_右下枠色
            ._My無効_左上枠色 = Me.MyButton1._My無効_左上枠色
            ._My無効_表面色 = Me.MyButton1._My無効_表面色
            ._My無効_文字色 = Me.MyButton1._My無効_文字色

            .Top = pTop
            .Width = Me.MyButton1.Width
            .Height = Me.MyButton1.Height
            .Left = Me.MyButton1.Left
            ' Stays disabled until Refresh finds a list item for this row.
            .Enabled = False

        End With
    End Sub
    Private Sub VScrollBar1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VScrollBar1.SizeChanged
        ' A new height can change how many rows fit, so the layout is rebuilt first and then the
        ' scroll range is recomputed with the new row count.
        repositioning()
        refreshScrollBar()
    End Sub
    Private Sub VScrollBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VScrollBar1.ValueChanged
        ' Scrolling only changes which items the existing buttons show.
        Me.Refresh()
    End Sub

    Private Sub MyButton1_MyBeforePaint(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As TelmeVik.en.ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection) Handles MyButton1._MyPainting
        ' Rows without a list item skip both the custom event and the default text.
        If mIsNoInvalidateFlag Then Exit Sub
        Dim Index As Integer = VScrollBar1.Value + fc.ToInt(CStr(sender.Tag), False) - 1
        If (0 <= Index) And (Index < List.Count) Then
            If InStr(fc.aシステム関係.バージョン番号(), "5.0.178") > 0 Then
            Else
                ' Outside the version matched in ComMyButton_Click, a focused or selected row
                ' pulls focus to Panel1.
                If Status = en.ボタン_表示状態.フォーカス OrElse Status = en.ボタン_表示状態.選択 Then
                    Panel1.Focus()   'マウスによる動作を他と揃えるためＥＴＣキーを入力された状態にする=他のコントロールをONFOCUS状態
                End If
            End If

            Dim cd As cComboData = List(Index)
            RaiseEvent _MyPainting(sender, Index, g, Status, cd, IsNoDisp, g3dList)
            ' A handler that set IsNoDisp has taken over the drawing, so no default text items are
            ' added.
            If IsNoDisp Then Exit Sub

            ' One drawing entry is built per text item of cd, left-aligned at the item's own X
            ' position.
            Dim d As xData.g3D_Data
            For Each ci As cComboData.ComboTextItem In cd.表示テキスト情報
                d.文字列 = ci.表示テキスト
                d.文字表示X座標 = ci.表示位置
                d.文字表示位置 = en.表示位置.左寄せ
                d.文字フォント = sender._My文字列フォント
                Select Case Status
                    Case en.ボタン_表示状態.通常
                        d.文字色 = ci.表示色
                        d.表面色 = sender._My通常_表面色
                        d.明影色 = sender._My通常_左上枠色
                        d.暗影色 = sender._My通常_右下枠色
                    Case en.ボタン_表示状態.選択
                        d.文字色 = ci.表示色
                        ' In the selected state, the item's own color is replaced by the selected
                        ' text color.
                        d.文字色 = sender._My選択中_文字色
                        d.表面色 = sender._My選択中_表面色
                        d.明影色 = sender._My選択中_左上枠色
                        d.暗影色 = sender._My選択中_右下枠色
                    Case en.ボタン_表示状態.フォーカス
                        d.文字色 = ci.表示色
                        d.表面色 = sender._Myフォーカス_表面色
                        d.明影色 = sender._Myフォーカス_左上枠色
                        d.暗影色 = sender._Myフォーカス_右下枠色
                    Case en.ボタン_表示状態.無効
                        d.文字色 = sender._My無効_文字色
                        ' A disabled row that is still selected gets a light grey face.
                        If sender._MyIs選択状態 Then
                            d.表面色 = Color.FromArgb(230, 230, 230)
                        Else
                            d.表面色 = sender._My無効_表面色
                        End If
                        d.明影色 = sender._My無効_左上枠色
                        d.暗影色 = sender._My無効_右下枠色
                End Select
                ' d is a structure, so each Add stores a boxed copy and reusing d does not change
                ' earlier entries.
                g3dList.Add(d)
            Next
        End If
    End Sub

    Private mIsDoubleClick As Boolean = False
    Private Sub MySelectList_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        repositioning()
    End Sub

#Region "フホント寄せのために追加"
    ''' <summary>ボタンの文字色[Black]</summary>
    Private mTextColor As Color = Color.Black
    ''' <summary>
    ''' The setters in this region only store the value; the buttons change on the next Refresh.
    ''' </summary>
    Public Property _My通常_文字色() As Color
        Get
            Return mTextColor
        End Get
        Set(ByVal value As Color)
            mTextColor = value
        End Set
    End Property
    ''' <summary>ボタンの表面色[White]</summary>
    Private mFaceColor As Color = Color.White
    Public Property _My通常_表面色() As Color
        Get
            Return mFaceColor
        End Get
        Set(ByVal value As Color)
            mFaceColor = value
        End Set
    End Property

    ''' <summary>ボタンの陰影色[白]</summary>
    Private mBrightShadowColor As Color = Color.White
    Public Property _My通常_左上枠色() As Color
        Get
            Return mBrightShadowColor
        End Get
        Set(ByVal value As Color)
            mBrightShadowColor = value
        End Set
    End Property

    ''' <summary>ボタンの影色[Grey]</summary>
    Private mDarkShadowColor As Color = Color.FromArgb(255, 187, 187, 187)
    Public Property _My通常_右下枠色() As Color
        Get
            Return mDarkShadowColor
        End Get
        Set(ByVal value As Color)
            mDarkShadowColor = value
        End Set
    End Property

    ''' <summary>ボタンの文字色[White]</summary>
    Private mSelectedTextColor As Color = Color.White
    Public Property _My選択中_文字色() As Color
        Get
            Return mSelectedTextColor
        End Get
        Set(ByVal value As Color)
            mSelectedTextColor = value
        End Set
    End Property
    ''' <summary>ボタンの表面色[Grey]</summary>
    Private mSelectedFaceColor As Color = Color.FromArgb(255, 136, 136, 136)
    Public Property _My選択中_表面色() As Color
        Get
            Return mSelectedFaceColor
        End Get
        Set(ByVal value As Color)
            mSelectedFaceColor = value
        End Set
    End Property

    ''' <summary>ボタンの陰影色[黒]</summary>
    Private mSelectedBrightShadowColor As Color = Color.Black
    Public Property _My選択中_左上枠色() As Color
        Get
            Return mSelectedBrightShadowColor
        End Get
        Set(ByVal value As Color)
            mSelectedBrightShadowColor = value
        End Set
    End Property

    ''' <summary>ボタンの影色[Grey]</summary>
    Private mSelectedDarkShadowColor As Color = Color.FromArgb(255, 136, 136, 136)
    Public Property _My選択中_右下枠色() As Color
        Get
            Return mSelectedDarkShadowColor
        End Get
        Set(ByVal value As Color)
            mSelectedDarkShadowColor = value
        End Set
    End Property

    ''' <summary>ボタンの文字色[Black]</summary>
    Private mFocusTextColor As Color = Color.Black
    Public Property _Myフォーカス_文字色() As Color
        Get
            Return mFocusTextColor
        End Get
        Set(ByVal value As Color)
            mFocusTextColor = value
        End Set
    End Property
    ''' <summary>ボタンの表面色[Grey]</summary>
    Private mFocusFaceColor As Color = Color.FromArgb(255, 220, 220, 220)
    Public Property _Myフォーカス_表面色() As Color
        Get
            Return mFocusFaceColor
        End Get
        Set(ByVal value As Color)
            mFocusFaceColor = value
        End Set
    End Property
    ''' <summary>ボタンの陰影色[白]</summary>
    Private mFocusBrightShadowColor As Color = Color.White
    Public Property _Myフォーカス_左上枠色() As Color
        Get
            Return mFocusBrightShadowColor
        End Get
        Set(ByVal value As Color)
            mFocusBrightShadowColor = value
        End Set
    End Property
    ''' <summary>ボタンの影色[Grey]</summary>
    Private mFocusDarkShadowColor As Color = Color.FromArgb(255, 134, 134, 134)
    Public Property _Myフォーカス_右下枠色() As Color
        Get
            Return mFocusDarkShadowColor
        End Get
        Set(ByVal value As Color)
            mFocusDarkShadowColor = value
        End Set
    End Property

    ''' <summary>ボタンの文字色[Grey]</summary>
    Private mDisableTextColor As Color = Color.FromArgb(255, 192, 192, 192)
    Public Property _My無効_文字色() As Color
        Get
            Return mDisableTextColor
        End Get
        Set(ByVal value As Color)
            mDisableTextColor = value
        End Set
    End Property
    ''' <summary>ボタンの表面色[White]</summary>
    Private mDisableFaceColor As Color = Color.White
    Public Property _My無効_表面色() As Color
        Get
            Return mDisableFaceColor
        End Get
        Set(ByVal value As Color)
            mDisableFaceColor = value
        End Set
    End Property
    ''' <summary>ボタンの陰影色[白]</summary>
    Private mDisableBrightShadowColor As Color = Color.White
    Public Property _My無効_左上枠色() As Color
        Get
            Return mDisableBrightShadowColor
        End Get
        Set(ByVal value As Color)
            mDisableBrightShadowColor = value
        End Set
    End Property

    ''' <summary>ボタンの影色[Grey]</summary>
    Private mDisableDarkShadowColor As Color = Color.FromArgb(255, 187, 187, 187)
    Public Property _My無効_右下枠色() As Color
        Get
            Return mDisableDarkShadowColor
        End Get
        Set(ByVal value As Color)
            mDisableDarkShadowColor = value
        End Set
    End Property
#End Region
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        With VScrollBar1
            ' Starts empty: range 0..0 and the bar disabled until ListAdd or EndUpadte widens it.
            .Minimum = 0
            .Value = 0
            .Maximum = 0
            .Enabled = False
        End With
        With MyButton1
            ' MyButton1 is the first row and the template for the others. m行数 is still 0 here, so
            ' its Tag starts as "0".
            .Tag = CStr(m行数)
            .Height = m行の高さ
            .Width = Me.Panel1.Width - Me.VScrollBar1.Width - 0
            ._My通常_文字色 = _My通常_文字色
            ._My通常_表面色 = _My通常_表面色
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
        ' MyButton1's paint event is wired through its Handles clause. Buttons made in
        ' repositioning get all four handlers added there.
        AddHandler Me.MyButton1._MyClick, AddressOf Me.ComMyButton_Click
        AddHandler Me.MyButton1._MyDoubleClick, AddressOf Me.ComMyButton_DoubleClick
        AddHandler Me.MyButton1._MyClicking, AddressOf Me.ComMyButton_BeforeClick
    End Sub


End Class
