' Overlays a grid of small buttons on a list control, one row of buttons for each visible list
' line, and turns their state, clicks and popup menus into events for the host. _CreateButton
' builds the grid, and it must run before painting, showing or clicking, because those paths index
' mButton_List directly. While the inner list paints an item, the item's data index is mapped to a
' visible row, and the host is asked through an event how each button in that row should look.
' Clicks and menu choices map back from the button's grid cell to the data index (top index plus
' row) and the column, and are raised again with the list item.
Imports System.Drawing.Drawing2D
Partial Public Class My一覧SelectList_日常業務_付帯

    ''' <summary>
    ''' Raised from SelectList_ButtonClick with the absolute data index, that list item and the
    ''' button's column.
    ''' </summary>
    Public Event _MyButtonClick( _
        ByVal sender As MyButton _
        , ByVal データ絶対位置_Index As Integer _
        , ByVal cd As cComboData _
        , ByVal カラムIndex As Integer _
        )
    ''' <summary>
    ''' Raised once per button each time its row's item paints; the handler fills the ByRef values,
    ''' and a non-empty caption takes precedence over the count.
    ''' </summary>
    Public Event _MyPost付帯サービスボタン_該当情報( _
        ByVal sender As MyButton _
        , ByVal 先頭0番目からのデータ_Index As Integer _
        , ByVal 先頭0番目からのカラム_Index As Integer _
        , ByRef is該当 As Boolean _
        , ByRef is無効 As Boolean _
        , ByRef 個数 As Integer _
        , ByRef キャプション文字列 As String _
        , ByRef ツールチップ文字列 As String)

    ''' <summary>
    ''' Raised before _MyポップアップメニューClick; a handler that sets isCancel to True suppresses the Click
    ''' event.
    ''' </summary>
    Public Event _MyポップアップメニューClicking( _
        ByVal sender As MyButton _
        , ByVal Text As String _
        , ByVal データ絶対位置_Index As Integer _
        , ByVal cd As cComboData _
        , ByVal カラムIndex As Integer _
        , ByRef isCancel As Boolean)
    Public Event _MyポップアップメニューClick( _
        ByVal sender As MyButton _
        , ByVal Text As String _
        , ByVal データ絶対位置_Index As Integer _
        , ByVal cd As cComboData _
        , ByVal カラムIndex As Integer)

    Public Event _MyListDoubleClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)
    ''' <summary>
    ''' Finds the painted item among the list's items, then refreshes every button in its visible
    ''' row from the host's answers. If the item is not found, no button changes.
    ''' </summary>
    Private Sub My一覧SelectList1_MyPainting(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles My一覧SelectList1._MyPainting
        If Not _MyIs付帯_ボタン_表示 Then Return

        For i As Integer = 0 To My一覧SelectList1.Items.Count - 1 Step 1 '表示対象データ順
            If My一覧SelectList1.Items(i).Equals(cd) Then '見つかった
                ' Converts the data index to a visible row, e.g. item 12 with the top index at 10
                ' gives row 2.
                Dim lineIndex As Integer = i - My一覧SelectList1._My行頭Index
                'ボタンを表示する
                If mButton_List(lineIndex, 0) IsNot Nothing Then

                    For targetCf As Integer = 0 To UBound(mButton_List, 2) - 0 '付帯ボタンの数だけループ
                        With mButton_List(lineIndex, targetCf)
                            .Visible = True
                            Dim is該当 As Boolean = False
                            Dim is無効 As Boolean = False
                            Dim 該当個数 As Integer = 0
                            Dim キャプション文字列 As String = ""
                            Dim ツルチップ文字列 As String = ""
                            RaiseEvent _MyPost付帯サービスボタン_該当情報(mButton_List(lineIndex, targetCf), i, targetCf, is該当, is無効, 該当個数, キャプション文字列, ツルチップ文字列)
                            ' A caption from the host is shown as it is; otherwise the count label
                            ' is built.
                            If "" <> キャプション文字列 Then
                                If is該当 Then
                                    Set付帯サービスボタン_該当(mButton_List(lineIndex, targetCf), キャプション文字列)
                                Else
                                    Set付帯サービスボタン_未設定(mButton_List(lineIndex, targetCf))
                                End If
                            Else
                                If is該当 Then
                                    Set付帯サービスボタン_該当(mButton_List(lineIndex, targetCf), 該当個数)
                                Else
                                    Set付帯サービスボタン_未設定(mButton_List(lineIndex, targetCf))
                                End If
                            End If
                            mButton_List(lineIndex, targetCf).Enabled = Not is無効
                            mButton_List(lineIndex, targetCf)._Myツールチップ = ツルチップ文字列
                        End With
                    Next
                End If
                ' Stops at the first equal item, so a duplicate item later in the list never
                ' updates a row.
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Applies the greyed, pressed "matched" look shared by both overloads below. Focus surface and
    ''' text colours and disabled borders copy the normal ones, and Refresh repaints at once.
    ''' </summary>
    Private Sub setボタン状態_該当(ByVal iButton As MyButton)
        With iButton
            ._My通常_左上枠色 = Color.FromArgb(128, 128, 128)
            ._My通常_右下枠色 = Color.FromArgb(230, 230, 230)
            ._My通常_表面色 = Color.FromArgb(192, 192, 192)
            ._My通常_文字色 = Color.White
            ._Myフォーカス_左上枠色 = Color.FromArgb(255, 192, 128)
            ._Myフォーカス_右下枠色 = Color.FromArgb(255, 128, 0)
            ._Myフォーカス_表面色 = ._My通常_表面色
            ._Myフォーカス_文字色 = ._My通常_文字色
            ._My無効_文字色 = Color.White
            ._My無効_表面色 = Color.FromArgb(220, 220, 220)
            ._My無効_左上枠色 = ._My通常_左上枠色
            ._My無効_右下枠色 = ._My通常_右下枠色

            ._MyIs選択状態 = True
            .Refresh()
        End With

    End Sub
    Public Sub Set付帯サービスボタン_該当(ByVal iButton As MyButton, ByVal i文字列 As String)
        With iButton
            ._My文字列 = i文字列
            setボタン状態_該当(iButton)
        End With
    End Sub

    ''' <summary>
    ''' Builds the label from the count: 3 gives "該当(3)", while 1 or 0 gives just "該当".
    ''' </summary>
    Public Sub Set付帯サービスボタン_該当(ByVal iButton As MyButton, ByVal i個数 As Integer)
        With iButton
            ._My文字列 = "該当"
            If 1 < i個数 Then
                ._My文字列 &= "(" & i個数 & ")"
            End If
            setボタン状態_該当(iButton)
        End With
    End Sub

    ''' <summary>
    ''' Restores the "---" caption and the white, unselected look used for buttons with no match.
    ''' </summary>
    Public Sub Set付帯サービスボタン_未設定(ByVal iButton As MyButton)
        With iButton
            ._My文字列 = "---"
            ._My通常_左上枠色 = Color.FromArgb(230, 230, 230)
            ._My通常_右下枠色 = Color.FromArgb(160, 160, 160)
            ._My通常_表面色 = Color.White
            ._My通常_文字色 = Color.Black '（私案）
            ._Myフォーカス_左上枠色 = Color.FromArgb(255, 192, 128)
            ._Myフォーカス_右下枠色 = Color.FromArgb(255, 128, 0)
            ._Myフォーカス_表面色 = ._My通常_表面色
            ._Myフォーカス_文字色 = ._My通常_文字色
            ._My無効_表面色 = Color.White
            ._My無効_文字色 = Color.FromArgb(200, 200, 200)
            ._My無効_左上枠色 = ._My通常_左上枠色
            ._My無効_右下枠色 = ._My通常_右下枠色
            ._MyIs選択状態 = False
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Indexed (visible row, column); rows follow screen lines, not data items, so the same button
    ''' serves whatever item scrolls into its row.
    ''' </summary>
    Private mButton_List(,) As MyButton
    Private mButton_X As Integer = 0
    Public Property _Button_X() As Integer
        Get
            Return mButton_X
        End Get
        Set(ByVal value As Integer)
            mButton_X = value
        End Set
    End Property
    ''' <summary>
    ''' Lays out the grid row by row, left to right, and adds the buttons to Me.Parent's controls,
    ''' so Parent must already be set.
    ''' </summary>
    Public Sub _CreateButton(ByVal 一行当りのボタン数 As Integer, ByVal X座標 As Integer, ByVal Y座標 As Integer, ByVal ボタン幅 As Integer)
        ReDim mButton_List(My一覧SelectList1.MyGradSelectList1._My行数 - 1, 一行当りのボタン数 - 1)
        Dim workX As Integer
        For lineIndex As Integer = 0 To My一覧SelectList1.MyGradSelectList1._My行数 - 1 Step 1 '表示対象データ順
            workX = X座標
            Dim workY As Integer = Y座標
            For i As Integer = 0 To 一行当りのボタン数 - 1 Step 1
                mButton_List(lineIndex, i) = New MyButton
                With mButton_List(lineIndex, i)

                    ._My文字列 = "---"
                    .Font = New Font("ＭＳ ゴシック", 8, FontStyle.Regular)
                    .Left = workX
                    .Width = ボタン幅
                    .Height = 17
                    ' Rows are spaced by line height plus gap, e.g. Y 5, height 18, gap 2, row 3
                    ' gives 5 + 20 × 3 + 1 = 66.
                    .Top = workY + (My一覧SelectList1.MyGradSelectList1._My行の高さ + My一覧SelectList1.MyGradSelectList1._My行間) * lineIndex + 1
                    ' Buttons stay hidden until the painting handler finds an item for their row.
                    .Visible = False
                    AddHandler ._MyClick, AddressOf SelectList_ButtonClick
                    AddHandler ._MyShowContextMenu, AddressOf SelectList_ShowPopupMenu
                    Me.Parent.Controls.Add(mButton_List(lineIndex, i))
                    .BringToFront()
                    ' Each button sits 1 pixel right of the previous one, e.g. X 100 and width 40
                    ' give 100, 141 and 182.
                    workX += .Width + 1
                End With
            Next
        Next
    End Sub

    ''' <summary>
    ''' Sets visibility on every button, then brings each one in front of the list so none is
    ''' covered.
    ''' </summary>
    Public Sub _ShowAllButton(ByVal isVisible As Boolean)
        For Each buttonObj As MyButton In mButton_List
            buttonObj.Visible = isVisible
        Next
        For y As Integer = 0 To UBound(mButton_List, 1)
            For x As Integer = 0 To UBound(mButton_List, 2)
                mButton_List(y, x).BringToFront()
            Next
        Next
    End Sub

    ''' <summary>
    ''' i行番号 is a visible row, not a data index; a value outside the grid throws.
    ''' </summary>
    Public Sub _ShowLineButton(ByVal isVisible As Boolean, ByVal i行番号 As Integer)
        For x As Integer = 0 To UBound(mButton_List, 2) - 0
            mButton_List(i行番号, x).Visible = isVisible
        Next
    End Sub

    ''' <summary>
    ''' Finds the sender's cell by a linear search, then raises _MyButtonClick with top index plus
    ''' row, e.g. top 10 and row 2 give item 12.
    ''' </summary>
    Private Sub SelectList_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If mIgnoreEvent Then Exit Sub
        Dim targetListIndex As Integer = My一覧SelectList1.MyGradSelectList1._My行頭Index
        For y As Integer = 0 To UBound(mButton_List, 1) - 0
            For x As Integer = 0 To UBound(mButton_List, 2) - 0
                If sender.Equals(mButton_List(y, x)) Then
                    RaiseEvent _MyButtonClick(sender, targetListIndex + y, My一覧SelectList1.List.Item(targetListIndex + y), x)
                    Exit Sub
                End If
            Next
        Next
    End Sub
    'ポップアップメニュー関係
    Private mコンテキストメニュー As ContextMenuStrip
    Private mポップアップメニューを表示したボタン As MyButton
    ''' <summary>
    ''' Disposes any earlier menu and detaches its handler, so only one menu exists at a time. Each
    ''' string becomes both the name and the text of an item.
    ''' </summary>
    Private Sub createポップアップメニュー(ByVal button As MyButton, ByVal wメニュー文字列List() As String)
        If mコンテキストメニュー IsNot Nothing Then
            RemoveHandler mコンテキストメニュー.Click, AddressOf Me.ポップアップメニュー_Click
            mコンテキストメニュー.Dispose()
        End If
        ' The strip is built with the container returned by button._MyGetComponents, so that
        ' container holds the strip.
        mコンテキストメニュー = New ContextMenuStrip(button._MyGetComponents())

        For Each wItemString As String In wメニュー文字列List
            Dim wメニュー項目 As New ToolStripMenuItem
            With wメニュー項目
                .Name = wItemString
                .Size = New System.Drawing.Size(196, 22)
                .Text = .Name
            End With
            mコンテキストメニュー.Items.Add(wメニュー項目)
        Next
        ' The handler is attached to the strip, not to the items, so ポップアップメニュー_Click must find
        ' the chosen item itself.
        AddHandler mコンテキストメニュー.Click, AddressOf Me.ポップアップメニュー_Click
    End Sub
    Public _MyIs付帯_ボタン_表示 As Boolean = True
    Public _MyIsポップアップメニューなし As Boolean = False
    Private mIgnoreEvent As Boolean
    ''' <summary>
    ''' Shows a host-supplied menu for a right-clicked button, unless events are ignored or menus
    ''' are turned off.
    ''' </summary>
    Private Sub SelectList_ShowPopupMenu(ByVal sender As MyButton, ByVal x As Integer, ByVal y As Integer)
        If mIgnoreEvent Then Exit Sub
        If _MyIsポップアップメニューなし Then Exit Sub

        '何列目かを調べる
        Dim isFound As Boolean = False
        Dim wメニュー文字列List() As String = Nothing
        For mi As Integer = 0 To UBound(mButton_List, 1)
            For xIndex As Integer = 0 To UBound(mButton_List, 2)
                If sender.Equals(mButton_List(mi, xIndex)) Then
                    ' The host fills the string list for the column; leaving it Nothing means no
                    ' menu is shown.
                    RaiseEvent _My呼び出し元からポップアップメニュー文字列の取得(wメニュー文字列List, xIndex)
                    isFound = True

                    ' This leaves only the column loop; isFound ends the row loop.
                    Exit For
                End If
            Next
            If isFound Then Exit For
        Next
        If Not isFound OrElse wメニュー文字列List Is Nothing Then
            Exit Sub
        End If
        createポップアップメニュー(sender, wメニュー文字列List)


        If mコンテキストメニュー IsNot Nothing Then
            Dim メニュー文字 As String
            For Each wMenuItem As ToolStripMenuItem In mコンテキストメニュー.Items
                メニュー文字 = wMenuItem.Text
            Next

            ' Shows the menu at x, y relative to the button and remembers the button, because the
            ' menu's Click handler needs it to find the row and column.
            mコンテキストメニュー.Show(sender, x, y)
            mポップアップメニューを表示したボタン = sender
        End If
    End Sub
    ''' <summary>
    ''' Takes the item that is both selected and enabled and locates the remembered button in the
    ''' grid. It then raises Clicking and, unless cancelled, Click, both with the same index, item
    ''' and column.
    ''' </summary>
    Private Sub ポップアップメニュー_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        For Each wMenuStripItem As ToolStripItem In CType(sender, ContextMenuStrip).Items
            If wMenuStripItem.Selected And wMenuStripItem.Enabled Then
                Dim target_ButtonIndex As Integer = My一覧SelectList1.MyGradSelectList1._My行頭Index
                For Target_Y As Integer = 0 To UBound(mButton_List, 1) - 0
                    For Target_X As Integer = 0 To UBound(mButton_List, 2) - 0
                        If mButton_List(Target_Y, Target_X).Equals(mポップアップメニューを表示したボタン) Then

                            Dim isキャンセル As Boolean
                            RaiseEvent _MyポップアップメニューClicking(mポップアップメニューを表示したボタン, wMenuStripItem.Text _
                                                                       , target_ButtonIndex + Target_Y, My一覧SelectList1.List.Item(target_ButtonIndex + Target_Y), Target_X, isキャンセル)
                            If Not isキャンセル Then
                                RaiseEvent _MyポップアップメニューClick(mポップアップメニューを表示したボタン, wMenuStripItem.Text _
                                                                       , target_ButtonIndex + Target_Y, My一覧SelectList1.List.Item(target_ButtonIndex + Target_Y), Target_X)
                            End If
                            ' Only the first matching item and cell are reported.
                            Exit Sub
                        End If
                    Next
                Next
            End If
        Next
        Exit Sub
    End Sub
    ''' <summary>
    ''' Passes the inner list's double-click on unchanged, so the host can change obj.
    ''' </summary>
    Private Sub My一覧SelectList_日常業務_付帯__MyListDoubleClick(ByVal Index As Integer, ByRef obj As c一覧ComboData) Handles My一覧SelectList1._MyListDoubleClick
        RaiseEvent _MyListDoubleClick(Index, obj)
    End Sub
    ''' <summary>
    ''' Asked for each popup; the ByRef array lets the host return the menu strings for column i列番号.
    ''' </summary>
    Event _My呼び出し元からポップアップメニュー文字列の取得(ByRef o文字列List() As String, ByVal i列番号 As Integer)
End Class
