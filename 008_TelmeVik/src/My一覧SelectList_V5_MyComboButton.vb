''' <summary>
''' Overlays a grid of MyComboButton controls on the visible rows of My一覧SelectList1 and passes
''' their selection activity on as events indexed by row and column. _CreateButton must run first,
''' after the control has a Parent. It builds mButton_List with one button per visible row and
''' column, and the methods that touch buttons all read that array. _InitComboButton fills one
''' column's items from "key.label" strings, and _SelectComboButton picks an item by its key. The
''' handlers add the list's top row index to a button's relative row to get an absolute data index.
''' mIgnoreEvent keeps programmatic changes from being forwarded as events.
''' </summary>
Public Class My一覧SelectList_V5_MyComboButton
    Public Event _MyButtonClicking値付き(comboButton As MyComboButton, ByRef isCancel As Boolean, 行絶対位置Index As Integer, カラムIndex As Integer, cd As cComboData)
    Public Event _MyButtonClicking(comboButton As MyComboButton, ByRef isCancel As Boolean, 行絶対位置Index As Integer, カラムIndex As Integer)
    Public Event _MyButtonClick(sender As MyComboButton, データ絶対位置_Index As Integer, cd As cComboData, カラムIndex As Integer, 選択ComoboButton As MyComboButton)
    Public Event _MyListDoubleClick(Index As Integer, ByRef obj As c一覧ComboData)
    Public Event _MyDisp行_表示直前(sender As MyButton, 表示_絶対Index As Integer)
    ''' <summary>
    ''' While True, both button handlers return at once, so item changes made by the setup methods
    ''' raise none of this class's events.
    ''' </summary>
    Private mIgnoreEvent As Boolean
    ' プライベート変数  
    ' 日常業務付帯用で作成してきた
    Private mButton_List(,) As MyComboButton
    Private mButton_X As Integer = 0

    Public Property _Button_X() As Integer
        Get
            Return mButton_X
        End Get
        Set(ByVal Value As Integer)
            mButton_X = Value
        End Set
    End Property

    ''' <summary>
    ''' The array has one row per visible grid row (_My行数), not per data item, so the same buttons
    ''' are reused as the list scrolls.
    ''' </summary>
    Public Sub _CreateButton(一行当りのボタン数 As Integer, X座標 As Integer, Y座標 As Integer, ボタン幅 As Integer)
        ' ボタンの生成
        ReDim mButton_List(My一覧SelectList1.MyGradSelectList1._My行数 - 1, 一行当りのボタン数 - 1)
        Dim xPos As Integer
        Dim yPos As Integer
        ' xPos and yPos reset for each row, so every row starts at the same X座標 and only Top
        ' changes from row to row.
        For r相対行Index As Integer = 0 To My一覧SelectList1.MyGradSelectList1._My行数 - 1
            xPos = X座標
            yPos = Y座標
            For c列Index As Integer = 0 To 一行当りのボタン数 - 1
                ' ボタンコントロールへの参照を作成する
                mButton_List(r相対行Index, c列Index) = New MyComboButton()
                With mButton_List(r相対行Index, c列Index)
                    .Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!, System.Drawing.FontStyle.Regular)
                    .Left = xPos
                    .Width = ボタン幅
                    .Height = 17
                    ' Rows are spaced by row height plus row gap, plus one pixel. With a height of
                    ' 16 and a gap of 2, row 3 sits at Y座標 + 55.
                    .Top = yPos + (My一覧SelectList1.MyGradSelectList1._My行の高さ + My一覧SelectList1.MyGradSelectList1._My行間) * r相対行Index + 1 'ボタンの上
                    .Visible = False
                    ' A finished selection goes to SelectList_ButtonClick, and the cancellable
                    ' pre-selection hook goes to SelectedIndexChanging.
                    AddHandler .SelectedIndexChanged, AddressOf SelectList_ButtonClick
                    AddHandler ._My項目選択_Clicking, AddressOf SelectedIndexChanging
                    Me.Parent.Controls.Add(mButton_List(r相対行Index, c列Index))
                    .BringToFront()
                    ' Each button is placed one pixel right of the previous one. With X座標 100 and
                    ' width 40, the columns sit at 100, 141 and 182.
                    xPos = xPos + (.Width + 1)
                End With
            Next
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds one column's items on every row and preselects the item whose key matches iデフォルト値,
    ''' with events suppressed.
    ''' </summary>
    Public Sub _InitComboButton(i列番号 As Integer, i選択値List As String(), iデフォルト値 As String, iツールチップText As String)
        If mButton_List Is Nothing Then
            Call fc._Assert(False, "ButtonListが初期化されてない")
        End If
        If mButton_List.GetUpperBound(1) < i列番号 Then
            Call fc._Assert(False, "列指定が範囲外 指定=" & i列番号 & " Max=" & mButton_List.GetUpperBound(1))
        End If

        mIgnoreEvent = True
        Dim btn行 As MyComboButton
        Dim 行絶対位置Index As Integer
        Dim cd As cComboData = Nothing
        For 行絶対位置Index = 0 To mButton_List.GetUpperBound(0)
            btn行 = mButton_List(行絶対位置Index, i列番号)
            With btn行
                ._My非選択時_文字列 = "---"
                ._MyIsクリックのトグル条件に非選択状態あり = True
                ' The selected-face colours are reset for each button, so a "減算" colour set for an
                ' earlier row does not carry over.
                ._My選択時_表面色 = Drawing.Color.DarkGray
                ._My選択時_文字色 = Drawing.Color.White
                ._My選択時_明影色 = Drawing.Color.FromArgb(160, 160, 160)
                ._My選択時_暗影色 = Drawing.Color.FromArgb(230, 230, 230)
                ._Myツールチップ = iツールチップText

                ' The default match is cleared per row. If several items share the default's key,
                ' the last one wins.
                cd = Nothing
                With .Items
                    .Clear()
                    Dim cd_tmp As cComboData
                    Dim val As String
                    Dim raw_val As String
                    Dim old_val As String
                    Dim def_val As String
                    For Each val In i選択値List
                        raw_val = val
                        ' "1.なし" is never added, so "none" is shown by having no selection (the
                        ' "---" text). "2.あり" is shown with the label 該当 instead.
                        Select Case raw_val
                            Case "1.なし"
                                Continue For
                            Case "2.あり"
                                raw_val = "2.該当"
                            Case Else
                                ' Any item containing 減算 gives the whole button a rosy selected
                                ' face, not just that item.
                                If 0 < InStr(raw_val, "減算") Then
                                    btn行._My選択時_表面色 = Drawing.Color.FromArgb(188, 143, 143)
                                End If
                        End Select
                        old_val = fc.s文字関係.Mid_指定文字直前まで(val, ".")
                        If old_val <> val Then
                            ' This drops the key and one separator character from the display
                            ' text. With a key of "2", "2.該当" becomes "該当" (Mid from position 3).
                            raw_val = Mid(raw_val, Len(old_val) + 2)
                        End If
                        cd_tmp = New cComboData(raw_val, val)
                        .Add(cd_tmp)

                        def_val = fc.s文字関係.Mid_指定文字直前まで(iデフォルト値, ".")
                        If old_val = def_val Then
                            cd = cd_tmp
                        End If
                    Next
                End With
                If cd IsNot Nothing Then
                    .SelectedItem = cd
                End If
            End With
        Next
        ' The flag is cleared only at the end, so every row is filled without forwarding events.
        mIgnoreEvent = False
    End Sub

    ''' <summary>
    ''' The default vbTab tooltip means "leave the tooltip unchanged". A row or column outside the
    ''' grid is ignored without error.
    ''' </summary>
    Public Sub _SelectComboButton(i相対行 As Integer, i列 As Integer, i値 As String, Optional iツールチップ As String = vbTab, Optional isEvent発行あり As Boolean = False)
        If mButton_List Is Nothing Then
            Call fc._Assert(False, "ButtonListが初期化されてない")
            Exit Sub
        End If
        If mButton_List.GetUpperBound(0) < i相対行 Then
            Exit Sub
        End If
        If mButton_List.GetUpperBound(1) < i列 Then
            Exit Sub
        End If

        Dim btn行 As MyComboButton
        btn行 = mButton_List(i相対行, i列)

        If iツールチップ = vbTab Then
        Else
            btn行._Myツールチップ = iツールチップ
        End If

        Dim sel内部キー As String = fc.s文字関係.Mid_指定文字直前まで(i値, ".")
        ' A key of 1 or less clears the selection, which matches "1.なし" never being an item.
        ' Values whose key matches no item leave the button unchanged.
        If 1 >= fc.ToInt(sel内部キー, False) Then
            ' Events are forwarded only when isEvent発行あり is True. The flag is cleared again right
            ' after the change either way.
            If isEvent発行あり = False Then
                mIgnoreEvent = True
            End If
            btn行.SelectedIndex = -1
            mIgnoreEvent = False
        Else
            Dim val As String
            For Each cd As cComboData In btn行.Items
                val = fc.s文字関係.Mid_指定文字直前まで(cd.内部キー, ".")
                If sel内部キー = val Then
                    If isEvent発行あり = False Then
                        mIgnoreEvent = True
                    End If
                    btn行.SelectedItem = cd
                    mIgnoreEvent = False
                    Exit For
                End If
            Next cd
        End If
    End Sub

    ''' <summary>
    ''' Clears every button and the underlying list. The SelectedIndex = -1 resets are kept silent
    ''' by mIgnoreEvent.
    ''' </summary>
    Public Sub _ClearAll()
        mIgnoreEvent = True
        Dim btn行 As MyComboButton
        For Each btn行 In mButton_List
            btn行.Items.Clear()
            btn行.SelectedIndex = -1
        Next btn行
        My一覧SelectList1.Items.Clear()
        mIgnoreEvent = False
    End Sub

    Public Sub _ShowAllButton(isVisible As Boolean)
        Dim btn行 As MyComboButton
        For Each btn行 In mButton_List
            btn行.Visible = isVisible
        Next btn行
        Dim dataY絶対Index As Integer
        Dim xIndex As Integer
        ' The buttons are raised in row-major order so they stay on top of the list drawn beneath
        ' them.
        For dataY絶対Index = 0 To mButton_List.GetUpperBound(0)
            For xIndex = 0 To mButton_List.GetUpperBound(1)
                mButton_List(dataY絶対Index, xIndex).BringToFront()
            Next
        Next
    End Sub

    ''' <summary>
    ''' i行番号 is a relative grid row. Buttons with no items are skipped, so columns never initialized
    ''' stay hidden.
    ''' </summary>
    Public Sub _ShowLineButton(isVisible As Boolean, i行番号 As Integer)
        If i行番号 > mButton_List.GetUpperBound(0) Then
            Exit Sub
        End If
        Dim btn行 As MyComboButton
        Dim xIndex As Integer
        For xIndex = 0 To mButton_List.GetUpperBound(1) - 0
            btn行 = mButton_List(i行番号, xIndex)
            If btn行.Items Is Nothing = True OrElse btn行.Items.Count = 0 Then
                Continue For
            End If
            btn行.Visible = isVisible
        Next
    End Sub

    Private Sub SelectList_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIgnoreEvent Then
            Return
        End If
        ' Exits when no row is on top or the list is empty, so no event reports an index without
        ' data.
        Dim top行Index As Integer = My一覧SelectList1.MyGradSelectList1._My行頭Index
        If top行Index < 0 Then
            Exit Sub
        End If
        If My一覧SelectList1.List.Count = 0 Then
            Exit Sub
        End If
        Dim rowIndex As Integer
        Dim colIndex As Integer
        ' The sender's grid position is found by scanning the array.
        For rowIndex = 0 To mButton_List.GetUpperBound(0) - 0
            For colIndex = 0 To mButton_List.GetUpperBound(1) - 0
                If sender.Equals(mButton_List(rowIndex, colIndex)) Then
                    ' With top row 10 and relative row 2, the absolute index is 12. The event is
                    ' raised only if 12 < List.Count, so buttons below the last data row stay
                    ' quiet.
                    If (top行Index + rowIndex) < My一覧SelectList1.List.Count Then
                        RaiseEvent _MyButtonClick(CType(sender, MyComboButton), (top行Index + rowIndex), My一覧SelectList1.List.Item(top行Index + rowIndex), colIndex, mButton_List(rowIndex, colIndex))
                    End If
                    Exit Sub
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Relays the inner list's double-click unchanged, including the ByRef item, so a handler's
    ''' replacement reaches the original caller.
    ''' </summary>
    Private Sub My一覧SelectList_日常業務_付帯__MyListDoubleClick(Index As Integer, ByRef obj As c一覧ComboData) Handles My一覧SelectList1._MyListDoubleClick
        RaiseEvent _MyListDoubleClick(Index, obj)
    End Sub


    'Cancel　ここから
    Private Sub SelectedIndexChanging(sender As MyComboButton, cd As cComboData, SelectedIndex As Integer, ByRef isCancel As Boolean)
        ' Both events get the same ByRef isCancel, so a cancel set by a _MyButtonClicking handler
        ' is still set when _MyButtonClicking値付き is raised, and it goes back to the button.
        If mIgnoreEvent Then
            Exit Sub
        End If
        Dim top行Index As Integer = My一覧SelectList1.MyGradSelectList1._My行頭Index
        If top行Index < 0 Then
            Exit Sub
        End If
        If My一覧SelectList1.List.Count = 0 Then
            Exit Sub
        End If
        Dim rowIndex As Integer
        Dim colIndex As Integer
        For rowIndex = 0 To mButton_List.GetUpperBound(0) - 0
            For colIndex = 0 To mButton_List.GetUpperBound(1) - 0
                If sender.Equals(mButton_List(rowIndex, colIndex)) Then
                    RaiseEvent _MyButtonClicking(sender, isCancel, (top行Index + rowIndex), colIndex)
                    RaiseEvent _MyButtonClicking値付き(sender, isCancel, (top行Index + rowIndex), colIndex, cd)
                    Exit Sub
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Only the inner list's current absolute display row index is passed on. The painting
    ''' arguments are not forwarded.
    ''' </summary>
    Private Sub _MyPainting(sender As MyButton, g As Drawing.Graphics, Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles My一覧SelectList1._MyPainting
        RaiseEvent _MyDisp行_表示直前(sender, My一覧SelectList1._My表示_絶対行Index)
    End Sub

End Class
