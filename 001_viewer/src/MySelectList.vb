' Implements a scrollable single-selection list as a panel of stacked toggle buttons beside a
' vertical scroll bar, with the items held in List. Each button's Tag holds its row number as
' text. A button with row n shows item VScrollBar1.Value + n - 1, so scrolling only re-maps texts
' in Refresh while the buttons stay where they are. repositioning adds or removes buttons to fit
' the scroll bar's height, copying looks from MyButton1 through setMyButton, and refreshScrollBar
' sizes the scroll range from the item and row counts. A click selects that row, records
' mListIndex and raises _MyListClick, and painting goes through MyButton1_MyBeforePaint so each
' row draws its item's text parts.
Imports System.ComponentModel
Public Class MySelectList
    Private BUTTON_NAME As String = "MyButton"
    Private m行間 As Integer = 0
    Public Property _My行間() As Integer
        Get
            Return m行間
        End Get
        Set(ByVal Value As Integer)
            m行間 = Value
            ' Re-lays out the rows so the new gap applies and the number of rows that fit is
            ' recomputed.
            repositioning()
        End Set
    End Property
    Private m行の高さ As Integer = 17
    Public Property _My行の高さ() As Integer
        Get
            Return m行の高さ
        End Get
        Set(ByVal Value As Integer)
            m行の高さ = Value
            ' MyButton1 is the template that setMyButton copies Height from, so it is updated
            ' first and repositioning then gives every row the new height.
            MyButton1.Height = Value
            repositioning()
        End Set
    End Property
    ''' <summary>
    ''' Number of rows that fit, as set by repositioning; refreshScrollBar and the ListIndex setter
    ''' use it as the page size.
    ''' </summary>
    Private m行数 As Integer = 0
    Public ReadOnly Property _My行数() As Integer
        Get
            Return m行数
        End Get
    End Property
    Private m行頭Index As Integer
    Public Property _My行頭Index() As Integer
        Get
            If List.Count = 0 Then
                Return -1
            Else
                ' The scroll bar value is the list index shown in the first row.
                Return VScrollBar1.Value
            End If
        End Get
        Set(ByVal Value As Integer)
            ' An empty list, or a value at or past List.Count, leaves the scroll position as it is.
            If List.Count = 0 OrElse List.Count <= Value Then
                Exit Property
            End If
            VScrollBar1.Value = Value
        End Set
    End Property

    ''' <summary>
    ''' Items shown by the rows; ListAdd, ListDel and ListClear keep the scroll bar and selection in
    ''' step with it.
    ''' </summary>
    Public List As New List(Of cComboData)
    ''' <summary>
    ''' Index in List of the selected item, or -1 for none.
    ''' </summary>
    Private mListIndex As Integer = -1
    Public Property ListIndex() As Integer
        Get
            If List.Count = 0 Then
                Return -1
            Else
                Return mListIndex
            End If
        End Get
        Set(ByVal value As Integer)
            If List.Count = 0 Then Exit Property
            If value >= List.Count Then Exit Property

            ' Clamps the top index so the last page stays full. With 10 items, 4 rows and value 8,
            ' the index becomes 10 - 4 = 6; with fewer items than rows it drops to 0.
            Dim index As Integer = value
            If index + m行数 >= List.Count Then index = List.Count - m行数
            If index < 0 Then index = 0
            VScrollBar1.Value = index

            If index < VScrollBar1.Value + m行数 Then
                ' Turns the item index into a 1-based row number. In the example above this is 8 -
                ' 6 + 1 = 3, and row 3 shows item 6 + 3 - 1 = 8. Going through the click handler
                ' selects that row and raises _MyListClick as a user click would.
                Dim num As Integer = value - index + 1
                ComMyButton_Click(findMyButton(num), New EventArgs())
            End If
        End Set
    End Property

    ''' <summary>
    ''' Returns the button whose Tag parses to btnNo, or Nothing when no row has that number; the
    ''' click handler ignores Nothing.
    ''' </summary>
    Private Function findMyButton(ByVal btnNo As Integer) As MyButton
        For Each ctrl In Me.Panel1.Controls
            Dim _btn As MyButton = TryCast(ctrl, MyButton)
            If _btn Is Nothing Then Continue For
            If CInt(Val(_btn.Tag)) = btnNo Then
                Return _btn
            End If
        Next
        Return Nothing
    End Function

    Public Sub ListAdd(btn As cComboData)
        List.Add(btn)
        refreshScrollBar()
    End Sub

    Public Sub ListDel(Index As Integer)
        ' Shifts the selection along with the items. If item 5 is selected and item 2 is removed,
        ' the selection becomes 4; removing the selected item clears it. An index outside List
        ' makes RemoveAt throw before anything else changes.
        List.RemoveAt(Index)
        If mListIndex = Index Then
            mListIndex = -1
        ElseIf mListIndex > Index Then
            mListIndex -= 1
        End If
        refreshScrollBar()
    End Sub

    Private mIsNoInvalidateFlag As Boolean = False
    ''' <summary>
    ''' Lets the top index reach List.Count minus the row count. A WinForms scroll bar lets Value
    ''' reach Maximum - LargeChange + 1, so 10 items and 4 rows allow 0 to 6. When every item fits,
    ''' scrolling is disabled and reset to the top. It ends with Refresh so the rows show the new
    ''' mapping, and it is skipped entirely while updates are suspended.
    ''' </summary>
    Private Sub refreshScrollBar()
        If mIsNoInvalidateFlag Then Exit Sub
        With VScrollBar1
            If List.Count > m行数 Then
                .Maximum = List.Count - 1
                .LargeChange = m行数
                .Enabled = True
            Else
                .Minimum = 0
                .Value = 0
                .Enabled = False
            End If
        End With
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Empties the list and selection, blanks and disables every row, and collapses the scroll bar
    ''' to 0..0; button repaint waits when updates are suspended.
    ''' </summary>
    Public Sub ListClear()
        Dim _btn As MyButton
        List.Clear()
        mListIndex = -1
        For Each ctrl In Panel1.Controls
            _btn = TryCast(ctrl, MyButton)
            If _btn IsNot Nothing Then
                _btn._MyIs選択状態 = False
                _btn._My文字列 = ""
                _btn.Enabled = False
                If mIsNoInvalidateFlag = False Then
                    _btn.Refresh()
                End If
            End If
        Next

        With VScrollBar1
            .Minimum = 0
            .Value = .Minimum
            .Maximum = .Value
        End With
    End Sub

    ''' <summary>
    ''' Suspends scroll bar recalculation, row repaint in ListClear and item painting, so many
    ''' ListAdd calls do not each redraw; pair it with EndUpadte.
    ''' </summary>
    Public Sub BeginUpdate()
        mIsNoInvalidateFlag = True
    End Sub
    ''' <summary>
    ''' Resumes updates, re-maps the rows, then recomputes the scroll range, which refreshes again
    ''' with the final range.
    ''' </summary>
    Public Sub EndUpadte()
        mIsNoInvalidateFlag = False
        Me.Refresh()
        refreshScrollBar()
    End Sub

    ''' <summary>
    ''' These color settings only store values. The constructor copies them to MyButton1,
    ''' setMyButton copies MyButton1's colors to each added row, and painting reads colors from the
    ''' button, so a later change here reaches no existing row.
    ''' </summary>
    Private mTextColor As Color = Color.Black
    Public Property _My通常_文字色() As Color
        Set(ByVal Value As Color)
            mTextColor = Value
        End Set
        Get
            Return mTextColor
        End Get
    End Property
    Private mFaceColor As Color = Color.White
    Public Property _My通常_表面色() As Color
        Set(ByVal Value As Color)
            mFaceColor = Value
        End Set
        Get
            Return mFaceColor
        End Get
    End Property
    Private mBrightShadowColor As Color = Color.White
    Public Property _My通常_左上枠色() As Color
        Set(ByVal Value As Color)
            mBrightShadowColor = Value
        End Set
        Get
            Return mBrightShadowColor
        End Get
    End Property

    Private mDarkShadowColor As Color = Color.FromArgb(255, 187, 187, 187)
    Public Property _My通常_右下枠色() As Color
        Set(ByVal Value As Color)
            mDarkShadowColor = Value
        End Set
        Get
            Return mDarkShadowColor
        End Get
    End Property

    Private mSelectedTextColor As Color = Color.White
    Public Property _My選択中_文字色() As Color
        Set(ByVal Value As Color)
            mSelectedTextColor = Value
        End Set
        Get
            Return mSelectedTextColor
        End Get
    End Property
    Private mSelectedFaceColor As Color = Color.FromArgb(255, 136, 136, 136)
    Public Property _My選択中_表面色() As Color
        Set(ByVal Value As Color)
            mSelectedFaceColor = Value
        End Set
        Get
            Return mSelectedFaceColor
        End Get
    End Property
    Private mSelectedBrightShadowColor As Color = Color.Black
    Public Property _My選択中_左上枠色() As Color
        Set(ByVal Value As Color)
            mSelectedBrightShadowColor = Value
        End Set
        Get
            Return mSelectedBrightShadowColor
        End Get
    End Property

    Private mSelectedDarkShadowColor As Color = Color.FromArgb(255, 136, 136, 136)
    Public Property _My選択中_右下枠色() As Color
        Set(ByVal Value As Color)
            mSelectedDarkShadowColor = Value
        End Set
        Get
            Return mSelectedDarkShadowColor
        End Get
    End Property
    Private mFocusTextColor As Color = Color.Black
    Public Property _Myフォーカス_文字色() As Color
        Set(ByVal Value As Color)
            mFocusTextColor = Value
        End Set
        Get
            Return mFocusTextColor
        End Get
    End Property
    Private mFocusFaceColor As Color = Color.FromArgb(255, 220, 220, 220)
    Public Property _Myフォーカス_表面色() As Color
        Set(ByVal Value As Color)
            mFocusFaceColor = Value
        End Set
        Get
            Return mFocusFaceColor
        End Get
    End Property
    Private mFocusBrightShadowColor As Color = Color.White
    Public Property _Myフォーカス_左上枠色() As Color
        Set(ByVal Value As Color)
            mFocusBrightShadowColor = Value
        End Set
        Get
            Return mFocusBrightShadowColor
        End Get
    End Property

    Private mFocusDarkShadowColor As Color = Color.FromArgb(255, 134, 134, 134)
    Public Property _Myフォーカス_右下枠色() As Color
        Set(ByVal Value As Color)
            mFocusDarkShadowColor = Value
        End Set
        Get
            Return mFocusDarkShadowColor
        End Get
    End Property

    Private mDisableTextColor As Color = Color.FromArgb(255, 192, 192, 192)
    Public Property _My無効_文字色() As Color
        Set(ByVal Value As Color)
            mDisableTextColor = Value
        End Set
        Get
            Return mDisableTextColor
        End Get
    End Property
    Private mDisableFaceColor As Color = Color.White
    Public Property _My無効_表面色() As Color
        Set(ByVal Value As Color)
            mDisableFaceColor = Value
        End Set
        Get
            Return mDisableFaceColor
        End Get
    End Property
    Private mDisableBrightShadowColor As Color = Color.White
    Public Property _My無効_左上枠色() As Color
        Set(ByVal Value As Color)
            mDisableBrightShadowColor = Value
        End Set
        Get
            Return mDisableBrightShadowColor
        End Get
    End Property

    Private mDisableDarkShadowColor As Color = Color.FromArgb(255, 187, 187, 187)
    Public Property _My無効_右下枠色() As Color
        Set(ByVal Value As Color)
            mDisableDarkShadowColor = Value
        End Set
        Get
            Return mDisableDarkShadowColor
        End Get
    End Property

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' Starts with an empty, disabled scroll range.
        With VScrollBar1
            .Minimum = 0
            .Value = 0
            .Maximum = 0
            .Enabled = False
        End With
        ' MyButton1 is the designer-created row used as the template for every added row; it takes
        ' this control's color settings and fills the panel width left of the scroll bar.
        With MyButton1
            .Tag = CStr(m行数)
            .Height = m行の高さ
            .Width = Panel1.Width - VScrollBar1.Width - 0
            ._My通常_文字色 = Me._My通常_文字色
            ._My通常_表面色 = Me._My通常_表面色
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

        ' MyButton1's paint event is wired by the Handles clause on MyButton1_MyBeforePaint; rows
        ' added later get all three handlers in repositioning.
        AddHandler MyButton1._MyClick, AddressOf ComMyButton_Click
        AddHandler MyButton1._MyClicking, AddressOf ComMyButton_BeforeClick
    End Sub

    ''' <summary>
    ''' Raised after a click selects a row, with the item's index and the item.
    ''' </summary>
    Public Event _MyListClick( _
        ByVal Index As Integer, _
        ByRef obj As cComboData)

    Private Sub ComMyButton_Click( _
    ByVal sender As Object, ByVal e As System.EventArgs)
        If sender Is Nothing Then Exit Sub
        Dim btn As MyButton = DirectCast(sender, MyButton)
        Dim _btn As MyButton

        ' Reset first so mListIndex stays -1 if no row matches the sender. Only rows whose Tag
        ' equals the sender's are marked selected.
        mListIndex = -1
        For Each ctrl In Panel1.Controls
            _btn = TryCast(ctrl, MyButton)
            If _btn Is Nothing Then Continue For

            If btn.Tag.ToString() = _btn.Tag.ToString() Then
                _btn._MyIs選択状態 = True
                ' With scroll value 6 and Tag "3", the selected index is 6 + 3 - 1 = 8.
                mListIndex = VScrollBar1.Value + CInt(Val(_btn.Tag)) - 1
            Else
                _btn._MyIs選択状態 = False
            End If
            _btn.Refresh()
        Next

        If mListIndex >= 0 Then
            RaiseEvent _MyListClick(mListIndex, List(mListIndex))
        End If
    End Sub


    ''' <summary>
    ''' Raised before a click takes effect, with the item selected so far; isCancel is passed by
    ''' reference so a handler's setting flows back to the button's _MyClicking caller.
    ''' </summary>
    Public Event _MyListClicking( _
        ByVal sender As MyButton, _
        ByRef isCancel As Boolean, _
        ByRef obj As cComboData)

    Private Sub ComMyButton_BeforeClick( _
    ByVal sender As MyButton, _
    ByRef isCancel As Boolean)
        If sender Is Nothing Then Exit Sub
        ' Nothing is raised while no item is selected, since there is no current item to pass.
        If mListIndex >= 0 Then
            RaiseEvent _MyListClicking(sender, isCancel, List(mListIndex))
        End If
    End Sub

    ''' <summary>
    ''' Fits rows into the scroll bar's height. Buttons below the scroll bar's bottom plus the gap
    ''' and a 10-pixel margin are collected and removed after the loop, because removing them inside
    ''' For Each would change the collection being enumerated. Each kept button moves to (tag - 1) *
    ''' (height + gap).
    ''' </summary>
    Private Sub repositioning()
        MyButton1.Width = Panel1.Width - VScrollBar1.Width
        m行数 = 1
        Dim i_top As Integer = m行の高さ
        Dim del_top As Integer = MyButton1.Top

        Dim delArray As New List(Of MyButton)
        ' Nothing is laid out when a single row is taller than the scroll bar, which leaves m行数 at
        ' 1.
        If i_top < VScrollBar1.Height Then
            Dim _btn As MyButton
            For Each ctrl In Panel1.Controls
                _btn = TryCast(ctrl, MyButton)
                If _btn Is Nothing Then Continue For
                _DoEvents()

                If _btn.Top > VScrollBar1.Top + VScrollBar1.Height + m行間 + 10 Then
                    delArray.Add(_btn)
                Else
                    ' m行数 ends as the tag of the last kept button visited, then grows by one for
                    ' each added row.
                    m行数 = CInt(Val(_btn.Tag))
                    setMyButton(m行数, (m行数 - 1) * (m行の高さ + m行間), _btn)
                    ' del_top tracks the next free slot below the lowest kept row: with height 17
                    ' and gap 2, a row tagged 3 sits at 38 and del_top becomes 57.
                    If m行数 * (m行の高さ + m行間) > del_top Then del_top = m行数 * (m行の高さ + m行間)
                End If
            Next
            If delArray.Count > 0 Then
                For Each _btn In delArray
                    Debug.Print("Del " & _btn.Name & _btn.Tag.ToString())
                    Panel1.Controls.Remove(_btn)
                    _btn.Dispose()
                Next
            Else
                ' Rows are added only when none were removed, one for each slot that ends above
                ' the scroll bar's bottom. With del_top 57, height 17, gap 2 and a bottom of 100,
                ' rows 4 and 5 go at 57 and 76, then 95 + 19 = 114 stops the loop.
                While del_top + m行の高さ + m行間 < VScrollBar1.Top + VScrollBar1.Height
                    m行数 += 1
                    _btn = New MyButton()
                    AddHandler _btn._MyClicking, AddressOf ComMyButton_BeforeClick
                    AddHandler _btn._MyClick, AddressOf ComMyButton_Click
                    AddHandler _btn._MyPainting, AddressOf MyButton1_MyBeforePaint
                    Panel1.Controls.Add(_btn)
                    setMyButton(m行数, del_top, _btn)
                    del_top += m行の高さ + m行間
                    Debug.Print("New " & _btn.Name & _btn.Tag.ToString())
                    _DoEvents()
                End While

            End If

        End If

    End Sub
    ''' <summary>
    ''' 表示内容を更新します
    ''' </summary>
    Public Overrides Sub Refresh()
        ' Maps every row to its item from the scroll position: with value 6, the row tagged 3
        ' shows item 8. Rows past the end of List are blanked and disabled.
        Dim _btn As MyButton
        For Each ctrl In Panel1.Controls
            _btn = TryCast(ctrl, MyButton)
            If _btn Is Nothing Then Continue For

            Dim num As Integer = VScrollBar1.Value + CInt(Val(_btn.Tag)) - 1
            If 0 <= num And num < List.Count Then
                _btn.Enabled = True
                _btn._My文字列 = List(num).ToString()
                ' The selected look follows mListIndex, so it leaves the visible rows when
                ' scrolling moves the item out of view and comes back with it.
                If num = mListIndex Then
                    _btn._MyIs選択状態 = True
                Else
                    _btn._MyIs選択状態 = False
                End If
            Else
                _btn._My文字列 = ""
                _btn.Enabled = False
            End If
            _btn.Refresh()
        Next
    End Sub

    ''' <summary>
    ''' Sets the row number, then copies MyButton1's toggle behavior, colors, font, text position,
    ''' size and left edge to toButton. Rows start disabled until Refresh finds an item for them,
    ''' and in design mode each row shows its row number instead of empty text.
    ''' </summary>
    Private Sub setMyButton(ByVal Index As Integer, ByVal pTop As Integer, ByRef toButton As MyButton)
        With toButton
            .Tag = CStr(Index)
            If _Isデザインモード() Then
                ._My文字列 = String.Format("({0}行目)", Index)
            Else
                ._My文字列 = ""
            End If
            Dim _btn As MyButton = MyButton1
            With _btn
                toButton._Myボタンタイプ = MyButton.ButtonType.トグル_ボタン動作

                toButton._Myフォーカス_右下枠色 = ._Myフォーカス_右下枠色
                toButton._Myフォーカス_左上枠色 = ._Myフォーカス_左上枠色
                toButton._Myフォーカス_表面色 = ._Myフォーカス_表面色
                toButton._Myフォーカス_文字色 = ._Myフォーカス_文字色

                toButton._My選択中_右下枠色 = ._My選択中_右下枠色
                toButton._My選択中_左上枠色 = ._My選択中_左上枠色
                toButton._My選択中_表面色 = ._My選択中_表面色
                toButton._My選択中_文字色 = ._My選択中_文字色

                toButton._My通常_右下枠色 = ._My通常_右下枠色
                toButton._My通常_左上枠色 = ._My通常_左上枠色
                toButton._My通常_表面色 = ._My通常_表面色
                toButton._My通常_文字色 = ._My通常_文字色
                toButton._My文字表示位置 = ._My文字表示位置
                toButton._My文字列フォント = ._My文字列フォント

                toButton._My無効_右下枠色 = ._My無効_右下枠色
                toButton._My無効_左上枠色 = ._My無効_左上枠色
                toButton._My無効_表面色 = ._My無効_表面色
                toButton._My無効_文字色 = ._My無効_文字色

            End With
            .Top = pTop
            .Width = _btn.Width
            .Height = _btn.Height
            .Left = _btn.Left
            .Enabled = False
        End With
    End Sub

    Private Sub VScrollBar1_SizeChanged( _
    ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles VScrollBar1.SizeChanged
        ' A new scroll bar height changes how many rows fit, so the scroll range is recomputed
        ' after the relayout.
        repositioning()
        refreshScrollBar()
    End Sub

    Private Sub VScrollBar1_ValueChanged( _
    ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles VScrollBar1.ValueChanged
        ' Scrolling only re-maps item texts onto the existing rows.
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' ボタンが描かれる直前に呼ばれます。
    ''' </summary>
    ''' <param name="sender">UIの表示用の情報が格納されます。
    ''' 背景色や画像などの設定を直接行うことで、本イベント処理として描画の状態を設定することができます。</param>
    Public Event _MyPainting( _
    ByVal sender As MyButton, _
    ByVal g As System.Drawing.Graphics, _
    ByVal Status As MyButton.ボタン_表示状態, _
    ByRef IsNoDisp As Boolean, _
    ByRef g3dList As Collection _
    )


    ''' <summary>
    ''' Handles painting for every row, since added rows are wired here too. The outer _MyPainting
    ''' runs first so a subscriber can add its own entries to g3dList or set IsNoDisp to skip the
    ''' default ones. Otherwise one entry for each text part of the row's item goes into g3dList,
    ''' left-aligned at that part's X position.
    ''' </summary>
    Private Sub MyButton1_MyBeforePaint( _
    ByVal sender As MyButton, _
    ByVal g As System.Drawing.Graphics, _
    ByVal Status As MyButton.ボタン_表示状態, _
    ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) _
    Handles MyButton1._MyPainting
        If mIsNoInvalidateFlag Then Exit Sub
        RaiseEvent _MyPainting(sender, g, Status, IsNoDisp, g3dList)

        If IsNoDisp Then
            Exit Sub
        End If

        Dim num As Integer = VScrollBar1.Value + CInt(Val(sender.Tag)) - 1
        If 0 <= num And num < List.Count Then
            '項目を描画
            Dim com As cComboData = List(num)
            Dim d As xData.g3D_Data

            For Each td As cComboData.ComboTextItem In com.表示テキスト情報

                d.文字列 = td.表示テキスト
                d.文字表示X座標 = td.表示位置
                d.文字表示位置 = en.表示位置.左寄せ
                d.文字フォント = sender._My文字列フォント

                ' Normal and focus states keep each part's own text color. Selected replaces it
                ' with the selected text color and disabled with the disabled one, while face and
                ' border colors come from the button's settings for that state.
                Select Case Status
                    Case MyButton.ボタン_表示状態.通常
                        d.文字色 = td.表示色
                        d.表面色 = sender._My通常_表面色
                        d.明影色 = sender._My通常_左上枠色
                        d.暗影色 = sender._My通常_右下枠色
                    Case MyButton.ボタン_表示状態.選択
                        d.文字色 = td.表示色
                        d.文字色 = sender._My選択中_文字色
                        d.表面色 = sender._My選択中_表面色
                        d.明影色 = sender._My選択中_左上枠色
                        d.暗影色 = sender._My選択中_右下枠色
                    Case MyButton.ボタン_表示状態.フォーカス
                        d.文字色 = td.表示色
                        d.表面色 = sender._Myフォーカス_表面色
                        d.明影色 = sender._Myフォーカス_左上枠色
                        d.暗影色 = sender._Myフォーカス_右下枠色
                    Case MyButton.ボタン_表示状態.無効
                        d.文字色 = sender._My無効_文字色
                        d.表面色 = sender._My無効_表面色
                        d.明影色 = sender._My無効_左上枠色
                        d.暗影色 = sender._My無効_右下枠色
                End Select

                g3dList.Add(d)
            Next
        End If
    End Sub

    Private Sub MySelectList_Resize( _
    ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Me.Resize
        ' Reflows the rows to the control's new size.
        repositioning()
    End Sub


End Class
