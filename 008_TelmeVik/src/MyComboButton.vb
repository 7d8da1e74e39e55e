' A button-like control that steps through a list of cComboData items, drawn on PictureBox1 as a
' 3D button. A left click moves SelectedIndex forward, and a right click opens a ContextMenuStrip
' of each item's first display text. Every change of selection goes through the SelectedIndex
' setter: it raises the cancellable _My項目選択_Clicking first, then stores the index, raises
' SelectedIndexChanged and repaints. MouseDown records the pressed button so Click acts only on
' left clicks. The menu handler sets mIsポップアップメニューのクリック動作 only around its own SelectedIndex
' assignments, so Isポップアップメニューのクリック動作 reads True while the events they raise run.
Imports System.ComponentModel

Public Class MyComboButton

    Public Event SelectedIndexChanged As EventHandler
    ''' <summary>
    ''' Raised before the new index is stored. cd is Nothing when the index is negative. If a
    ''' handler sets isCancel to True, mSelectedIndex stays as it was, and SelectedIndexChanged and
    ''' the repaint are skipped.
    ''' </summary>
    Public Event _My項目選択_Clicking(ByVal sender As MyComboButton, ByVal cd As cComboData, ByVal i行idx As Integer, ByRef isCancel As Boolean)

    ''' <summary>
    ''' When True, a right click opens no menu. It is read only by SelectList_ShowPopupMenu.
    ''' </summary>
    Private mIgnoreEvent As Boolean

    Private mItems As List(Of cComboData)
    ''' <summary>
    ''' In design mode the getter returns Nothing, so every Nothing check in this class skips its
    ''' work there. At run time the first read creates an empty list, so it is not Nothing unless
    ''' the setter stores Nothing. The setter does not reset SelectedIndex, so the old index may now
    ''' be past the end of the new list, and the readers below check bounds for that case.
    ''' </summary>
    Public Property Items() As List(Of cComboData)
        Get
            If fc._Isデザインモード() Then Return Nothing
            If Not fc._Isデザインモード() AndAlso mItems Is Nothing Then
                mItems = New List(Of cComboData)
                Return mItems
            End If
            Return mItems
        End Get
        Set(ByVal Value As List(Of cComboData))
            mItems = Value
        End Set
    End Property

    ''' <summary>
    ''' Read only when the blank first menu entry is chosen. True selects index 0 there instead of
    ''' -1.
    ''' </summary>
    Private mIs非選択状態なし As Boolean = False
    Public Property _MyIs非選択状態なし() As Boolean
        Get
            Return mIs非選択状態なし
        End Get
        Set(ByVal Value As Boolean)
            mIs非選択状態なし = Value
        End Set
    End Property

    ''' <summary>
    ''' When True, the next SelectedIndex assignment runs even if the value equals the current one.
    ''' The flag is cleared only once the value passes the Count check. The direct-entry path sets
    ''' it so that events still fire when it reselects 0 or -1.
    ''' </summary>
    Private mIs強制的なSelectedIndexイベントを発生 As Boolean = False
    ''' <summary>
    ''' -1 means no item is selected.
    ''' </summary>
    Private mSelectedIndex As Integer = -1
    Public Property SelectedIndex() As Integer
        Get
            Return mSelectedIndex
        End Get
        Set(ByVal Value As Integer)
            If Items Is Nothing Then Exit Property

            If Value <> mSelectedIndex OrElse _
               mIs強制的なSelectedIndexイベントを発生 Then

                ' Values past the end are dropped silently. For example, with 3 items, setting 3
                ' leaves the selection unchanged. Negative values pass through with a Nothing
                ' item.
                If Value >= Items.Count Then Exit Property
                mIs強制的なSelectedIndexイベントを発生 = False

                Dim aCancel As Boolean = False
                Dim aCD As cComboData = Nothing
                If 0 <= Value Then aCD = Items(Value)

                RaiseEvent _My項目選択_Clicking(Me, aCD, Value, aCancel)
                If aCancel Then Exit Property

                mSelectedIndex = Value
                RaiseEvent SelectedIndexChanged(Me, System.EventArgs.Empty)

                Refresh()
            End If
        End Set
    End Property
    ''' <summary>
    ''' The getter checks bounds because Items may have been replaced. The setter selects the first
    ''' item for which Equals is true. Nothing clears the selection, and a value not in the list
    ''' leaves it unchanged.
    ''' </summary>
    Public Property SelectedItem() As cComboData
        Get
            If Items Is Nothing Then Return Nothing
            If SelectedIndex < 0 Then Return Nothing

            If SelectedIndex < Items.Count Then
                Return Items(SelectedIndex)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As cComboData)
            If Items Is Nothing Then Exit Property

            If Value Is Nothing Then
                SelectedIndex = -1
                Exit Property
            End If

            Dim i As Integer
            For i = 0 To Items.Count - 1
                If Value.Equals(Items(i)) Then
                    SelectedIndex = i
                    Exit For
                End If
            Next
        End Set
    End Property

    ''' <summary>
    ''' When True, a left click past the last item wraps to -1 (no selection) instead of 0.
    ''' </summary>
    Private mIsクリックのトグル条件に非選択状態あり As Boolean = False
    Public Property _MyIsクリックのトグル条件に非選択状態あり() As Boolean
        Get
            Return mIsクリックのトグル条件に非選択状態あり
        End Get
        Set(ByVal Value As Boolean)
            mIsクリックのトグル条件に非選択状態あり = Value
        End Set
    End Property

    ''' <summary>
    ''' When True, the context menu gets a "(直接入力)" entry that opens dlgComboButton.
    ''' </summary>
    Public Property Is直接値入力あり As Boolean

    ''' <summary>
    ''' Appended to the display text of items created by direct entry, and passed to the dialog as
    ''' its unit.
    ''' </summary>
    Public Property 直接値入力_単位 As String

    ''' <summary>
    ''' Returns the selected item's 内部キー, not its display text, or "" when nothing valid is
    ''' selected.
    ''' </summary>
    Public ReadOnly Property Text() As String
        Get
            If Items Is Nothing Then Return ""

            If 0 <= SelectedIndex AndAlso SelectedIndex < Items.Count Then
                Return Items(SelectedIndex).内部キー
            End If

            Return ""
        End Get
    End Property

    Dim mTextBox As TextBox


    Private m指定の文字列で文字色を変更するSelectedIndex As Integer = 9999
    Public Property _My指定の文字列で文字色を変更するSelectedIndex() As Integer
        Get
            Return m指定の文字列で文字色を変更するSelectedIndex
        End Get
        Set(ByVal Value As Integer)
            m指定の文字列で文字色を変更するSelectedIndex = Value
        End Set
    End Property

    Private m指定の文字列で文字色を変更する文字色 As Color
    Public Property _My指定の文字列で文字色を変更する文字色() As Color
        Get
            Return m指定の文字列で文字色を変更する文字色
        End Get
        Set(ByVal Value As Color)
            m指定の文字列で文字色を変更する文字色 = Value
        End Set
    End Property

    ''' <summary>
    ''' Used when a left click starts from no selection. The first item whose non-empty 内部キー equals
    ''' this value is selected instead of index 0.
    ''' </summary>
    Private m非選択状態から始めてクリックされたときのデフォルト値 As String
    Public Property _My非選択状態から始めてクリックされたときのデフォルト値() As String
        Get
            Return m非選択状態から始めてクリックされたときのデフォルト値
        End Get
        Set(ByVal Value As String)
            m非選択状態から始めてクリックされたときのデフォルト値 = Value
        End Set
    End Property
    Private mTag As String = ""
    Public Property _MyTag() As String
        Get
            Return mTag
        End Get
        Set(ByVal Value As String)
            mTag = Value
        End Set
    End Property

    Private m押されたMouseButton As MouseButtons
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Filled in by MouseDown, so a right click, which opens the menu, does not also advance
        ' the selection.
        If m押されたMouseButton <> MouseButtons.Left Then Return
        If Items Is Nothing Then Exit Sub

        ' Wrap case. With 3 items at index 2, 3 <= 3, so the selection goes to 0 (or -1). With an
        ' empty list, 0 <= 0 also lands here, and setting 0 is then refused by the Count check.
        If Items.Count <= SelectedIndex + 1 Then
            If _MyIsクリックのトグル条件に非選択状態あり Then
                SelectedIndex = -1
            Else
                SelectedIndex = 0
            End If
            Exit Sub
        End If

        ' From no selection: with a default value of "5" and item 1 keyed "5", index 1 is chosen.
        ' Otherwise the increment below moves -1 to 0.
        If SelectedIndex < 0 Then
            Dim i As Integer
            For i = 0 To Items.Count - 1
                If "" <> Items(i).内部キー AndAlso _
                   Items(i).内部キー = _My非選択状態から始めてクリックされたときのデフォルト値 Then
                    SelectedIndex = i
                    Exit Sub
                End If
            Next
        End If
        SelectedIndex += 1
    End Sub

    Private mフォーカス_文字色 As Color = Color.Black
    Public Property _Myフォーカス_文字色() As Color
        Get
            Return mフォーカス_文字色
        End Get
        Set(ByVal Value As Color)
            mフォーカス_文字色 = Value
        End Set
    End Property
    ''' <summary>
    ''' The hover ("focus") colours are used only while the pointer is over the control and nothing
    ''' is selected or the selected item's key is empty.
    ''' </summary>
    Private mフォーカス_表面色 As Color = Color.FromArgb(&HFF, &HEE, &HD5)
    Public Property _Myフォーカス_表面色() As Color
        Get
            Return mフォーカス_表面色
        End Get
        Set(ByVal Value As Color)
            mフォーカス_表面色 = Value
        End Set
    End Property
    Private mフォーカス_明影色 As Color = Color.FromArgb(&HE4, &HA1, &H6C)
    Public Property _Myフォーカス_明影色() As Color
        Get
            Return mフォーカス_明影色
        End Get
        Set(ByVal Value As Color)
            mフォーカス_明影色 = Value
        End Set
    End Property
    Private mフォーカス_暗影色 As Color = Color.FromArgb(&HE4, &HA1, &H6C)
    Public Property _Myフォーカス_暗影色() As Color
        Get
            Return mフォーカス_暗影色
        End Get
        Set(ByVal Value As Color)
            mフォーカス_暗影色 = Value
        End Set
    End Property

    ''' <summary>
    ''' Shown when nothing is selected, including during the hover highlight.
    ''' </summary>
    Private m非選択時_文字列 As String = ""
    Public Property _My非選択時_文字列() As String
        Get
            Return m非選択時_文字列
        End Get
        Set(ByVal Value As String)
            m非選択時_文字列 = Value
        End Set
    End Property
    Private m非選択_文字色 As Color = Color.Black
    Public Property _My非選択_文字色() As Color
        Get
            Return m非選択_文字色
        End Get
        Set(ByVal Value As Color)
            m非選択_文字色 = Value
        End Set
    End Property
    Private m非選択_表面色 As Color = Color.White
    Public Property _My非選択_表面色() As Color
        Get
            Return m非選択_表面色
        End Get
        Set(ByVal Value As Color)
            m非選択_表面色 = Value
        End Set
    End Property
    Private m非選択_明影色 As Color = Color.FromArgb(&HE6, &HE6, &HE6)
    Public Property _My非選択_明影色() As Color
        Get
            Return m非選択_明影色
        End Get
        Set(ByVal Value As Color)
            m非選択_明影色 = Value
        End Set
    End Property
    Private m非選択_暗影色 As Color = Color.FromArgb(&HA0, &HA0, &HA0)
    Public Property _My非選択_暗影色() As Color
        Get
            Return m非選択_暗影色
        End Get
        Set(ByVal Value As Color)
            m非選択_暗影色 = Value
        End Set
    End Property

    Private m選択時_文字色 As Color = Color.White
    Public Property _My選択時_文字色() As Color
        Get
            Return m選択時_文字色
        End Get
        Set(ByVal Value As Color)
            m選択時_文字色 = Value
        End Set
    End Property
    Private m選択時_表面色 As Color = Color.FromArgb(&HC0, &HC0, &HC0)
    Public Property _My選択時_表面色() As Color
        Get
            Return m選択時_表面色
        End Get
        Set(ByVal Value As Color)
            m選択時_表面色 = Value
        End Set
    End Property
    Private m選択時_明影色 As Color = Color.FromArgb(&HA0, &HA0, &HA0)
    Public Property _My選択時_明影色() As Color
        Get
            Return m選択時_明影色
        End Get
        Set(ByVal Value As Color)
            m選択時_明影色 = Value
        End Set
    End Property
    Private m選択時_暗影色 As Color = Color.FromArgb(&HE6, &HE6, &HE6)
    Public Property _My選択時_暗影色() As Color
        Get
            Return m選択時_暗影色
        End Get
        Set(ByVal Value As Color)
            m選択時_暗影色 = Value
        End Set
    End Property

    Private mToolTipText As String = ""
    Public Property _Myツールチップ() As String
        Get
            Return mToolTipText
        End Get
        Set(ByVal Value As String)
            ' Nothing is ignored. showToolTip runs even when the value is unchanged, and MouseMove
            ' relies on this by assigning the property to itself.
            If Not Value Is Nothing Then
                If Value <> mToolTipText Then mToolTipText = Value
                showToolTip(Value)
            End If
        End Set
    End Property
    Private mMouseXY As System.Drawing.Point
    Private mOldMouseXY As System.Drawing.Point
    ''' <summary>
    ''' An empty value resets the remembered position and clears the tooltip. A non-empty value is
    ''' applied only when the mouse position stored by MouseMove differs from the last position
    ''' used, so repeated calls at the same point do nothing.
    ''' </summary>
    Private Sub showToolTip(ByVal value As String)
        If "" = value Then
            mOldMouseXY.X = 0
            mOldMouseXY.Y = 0
        Else
            If mMouseXY.X = mOldMouseXY.X AndAlso _
               mMouseXY.Y = mOldMouseXY.Y Then Exit Sub
            mOldMouseXY.X = mMouseXY.X
            mOldMouseXY.Y = mMouseXY.Y
        End If

        If value <> "" Then
            ToolTip1.AutomaticDelay = 500
            ToolTip1.AutoPopDelay = 50000000
        Else
            ToolTip1.AutomaticDelay = 0
        End If

        ToolTip1.SetToolTip(PictureBox1, value)
    End Sub

    ''' <summary>
    ''' Chooses one of three looks. With no list (design mode) it draws the unselected colours.
    ''' While hovering with no selection or a blank key, it draws the focus colours with centred
    ''' text. Otherwise it draws the unselected or selected colours. The text comes from
    ''' 表示テキスト情報(0), so each item needs at least one text entry.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        With e.Graphics
            Dim 表面 As Color = _My非選択_表面色
            Dim 明影 As Color = _My非選択_明影色
            Dim 暗影 As Color = _My非選択_暗影色
            Dim 文字 As Color = _My非選択_文字色
            If Items Is Nothing Then
                Dim dt As xData.g3D_Data = New xData.g3D_Data
                dt.表面色 = 表面
                dt.明影色 = 明影
                dt.暗影色 = 暗影
                dt.文字色 = 文字
                dt.文字列 = _My非選択時_文字列
                ' Draws "?" so the control has a visible label in design mode when no text is set.
                If fc._Isデザインモード() AndAlso "" = dt.文字列 Then
                    dt.文字列 = "?"
                End If
                fc.gグラフィック関係.draw3Dボタン( _
                                e.Graphics, 0, 0, PictureBox1.Width - 1, PictureBox1.Height - 1, _
                                dt)
            Else
                ' A hovered item that has a non-empty key keeps the selected colours. Only an
                ' empty selection or a blank key gets the hover look.
                If mOnFocus Then
                    If SelectedIndex < 0 OrElse Items(SelectedIndex).内部キー = "" Then
                        Dim txt As String = ""
                        If 0 <= SelectedIndex Then
                            txt = Items(SelectedIndex).表示テキスト情報(0).表示テキスト
                        Else
                            txt = _My非選択時_文字列
                        End If

                        Dim dt As New xData.g3D_Data
                        dt.表面色 = _Myフォーカス_表面色
                        dt.明影色 = _Myフォーカス_明影色
                        dt.暗影色 = _Myフォーカス_暗影色
                        dt.文字色 = _Myフォーカス_文字色
                        dt.文字列 = txt
                        dt.文字表示位置 = en.表示位置.センタリング
                        fc.gグラフィック関係.draw3Dボタン( _
                                        e.Graphics, 0, 0, PictureBox1.Width - 1, PictureBox1.Height - 1, _
                                        dt)
                        Exit Sub
                    End If
                End If

                If SelectedIndex < 0 Then
                    Dim dt As xData.g3D_Data = New xData.g3D_Data
                    dt.表面色 = 表面
                    dt.明影色 = 明影
                    dt.暗影色 = 暗影
                    dt.文字色 = 文字
                    dt.文字列 = _My非選択時_文字列
                    fc.gグラフィック関係.draw3Dボタン( _
                                            e.Graphics, 0, 0, PictureBox1.Width - 1, PictureBox1.Height - 1, _
                                            dt)
                Else
                    Dim dt As xData.g3D_Data = New xData.g3D_Data
                    dt.表面色 = _My選択時_表面色
                    dt.暗影色 = _My選択時_暗影色
                    dt.明影色 = _My選択時_明影色
                    dt.文字色 = _My選択時_文字色
                    Dim t As cComboData.ComboTextItem = Items(SelectedIndex).表示テキスト情報(0)
                    dt.文字列 = t.表示テキスト
                    dt.文字表示位置 = en.表示位置.センタリング
                    fc.gグラフィック関係.draw3Dボタン( _
                                e.Graphics, 0, 0, PictureBox1.Width - 1, PictureBox1.Height - 1, _
                                dt)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' True while the pointer is over the control. MouseMove sets it when no button is held and
    ''' MouseLeave clears it. It is unrelated to keyboard focus.
    ''' </summary>
    Private mOnFocus As Boolean = False
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        m押されたMouseButton = e.Button
        If e.Button = Windows.Forms.MouseButtons.Right Then
            SelectList_ShowPopupMenu(PictureBox1, e.X, e.Y)
        End If
    End Sub

    ''' <summary>
    ''' Collects each item's first display text in list order, rebuilds the menu from them and shows
    ''' it at the click point.
    ''' </summary>
    Private Sub SelectList_ShowPopupMenu( _
                    ByVal sender As Object, _
                    ByVal x As Integer, _
                    ByVal y As Integer)

        If mIgnoreEvent Then Exit Sub
        If Items Is Nothing Then Exit Sub

        Dim txts() As String
        ReDim txts(Items.Count - 1)
        Dim i As Integer
        For i = 0 To Items.Count - 1
            txts(i) = Items(i).表示テキスト情報(0).表示テキスト
        Next

        createポップアップメニュー(sender, txts)
        If Not mコンテキストメニュー Is Nothing Then
            Dim toolMenu As ToolStripMenuItem
            For Each toolMenu In mコンテキストメニュー.Items
                Dim txt As String = toolMenu.Text
            Next
            mコンテキストメニュー.Show(sender, x, y)
        End If
    End Sub

    ''' <summary>
    ''' Disposes the previous menu and detaches its handler first, so each open has exactly one
    ''' fresh menu and one Click handler. The final order is: the blank entry, then "(直接入力)" if
    ''' enabled, then the items.
    ''' </summary>
    Private Sub createポップアップメニュー(ByVal button As Object, _
                                            ByVal wメニュー文字列List() As String)
        If Not mコンテキストメニュー Is Nothing Then
            RemoveHandler mコンテキストメニュー.Click, AddressOf ポップアップメニュー_Click
            mコンテキストメニュー.Dispose()
        End If
        mコンテキストメニュー = _
                New ContextMenuStrip(New System.ComponentModel.Container)
        ' The blank first entry is the "clear selection" choice. The handler recognises it by
        ' position (Items(0)), not by text.
        Dim tm As ToolStripMenuItem = New ToolStripMenuItem
        With tm
            .Name = ""
            .Size = New System.Drawing.Size(196, 22)
            .Text = .Name
        End With
        mコンテキストメニュー.Items.Add(tm)

        Dim s As String
        For Each s In wメニュー文字列List
            tm = New ToolStripMenuItem
            With tm
                .Name = s
                .Size = New System.Drawing.Size(196, 22)
                .Text = .Name
            End With
            mコンテキストメニュー.Items.Add(tm)
        Next

        If Me.Is直接値入力あり Then
            tm = New ToolStripMenuItem
            With tm
                .Name = "直接入力"
                .Size = New System.Drawing.Size(196, 22)
                .Text = "(直接入力)"
            End With
            mコンテキストメニュー.Items.Insert(1, tm)
        End If

        ' The handler is attached to the strip itself, not to each item. The handler finds the
        ' chosen entry by checking which item is Selected.
        AddHandler mコンテキストメニュー.Click, AddressOf ポップアップメニュー_Click
    End Sub

    Private mコンテキストメニュー As ContextMenuStrip
    Private mIsポップアップメニューのクリック動作 As Boolean = False
    Public ReadOnly Property Isポップアップメニューのクリック動作() As Boolean
        Get
            Return mIsポップアップメニューのクリック動作
        End Get
    End Property
    ''' <summary>
    ''' Finds the selected, enabled entry. Index 0 clears the selection, "(直接入力)" opens the entry
    ''' dialog, and any other entry is matched to Items by display text.
    ''' </summary>
    Private Sub ポップアップメニュー_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim toolMenu As ToolStripItem
        For Each toolMenu In CType(sender, ContextMenuStrip).Items
            If toolMenu.Selected And toolMenu.Enabled Then
                If toolMenu.Equals(CType(sender, ContextMenuStrip).Items(0)) Then
                    mIsポップアップメニューのクリック動作 = True
                    If _MyIs非選択状態なし Then
                        SelectedIndex = 0
                    Else
                        SelectedIndex = -1
                    End If
                    mIsポップアップメニューのクリック動作 = False
                    Exit For
                End If

                ' The dialog starts with the current 内部キー and the unit. A title prefix is picked
                ' from the first of these substrings found in Tag, and each of them sets 桁数 to 3.
                ' The dialog's own title is appended after the prefix.
                If Me.Is直接値入力あり AndAlso "(直接入力)" = toolMenu.Text Then
                    Using dlg As New dlgComboButton

                    Dim s As String = ""
                    If 0 <= SelectedIndex Then
                        s = Items(SelectedIndex).内部キー
                    End If
                    dlg.Value = s

                    dlg.単位 = 直接値入力_単位

                    Dim txt As String = dlg.Text
                    dlg.Text = ""
                    If InStr(Me.Tag, "汁") > 0 Then
                        dlg.Text = "【汁物】"
                        dlg.桁数 = 3
                    ElseIf InStr(Me.Tag, "茶") > 0 Then
                        dlg.Text = "【お茶類】"
                        dlg.桁数 = 3
                    ElseIf InStr(Me.Tag, "飲") > 0 Then
                        dlg.Text = "【飲み物】"
                        dlg.桁数 = 3
                    ElseIf InStr(Me.Tag, "水分") > 0 Then
                        dlg.Text = "【水分】"
                        dlg.桁数 = 3
                    End If
                    dlg.Text &= txt

                    ' On OK, an integer entry is normalised, for example "007" becomes "7". If an
                    ' item already has that key, it is selected. Otherwise a new item ("7" plus
                    ' the unit, key "7") is inserted at the front and kept for later menus.
                    If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Dim x As Integer
                        If Integer.TryParse(dlg.Value, x) Then
                            dlg.Value = x.ToString
                            Dim i As Integer
                            For i = 0 To Items.Count - 1
                                If dlg.Value = Items(i).内部キー Then
                                    mIsポップアップメニューのクリック動作 = True
                                    SelectedIndex = i
                                    mIsポップアップメニューのクリック動作 = False
                                    Exit Sub
                                End If
                            Next
                            Dim cd As cComboData = New cComboData(dlg.Value & Me.直接値入力_単位, dlg.Value)
                            Items.Insert(0, cd)
                            mIsポップアップメニューのクリック動作 = True
                            ' Forces the events. If index 0 was already selected, inserting at the
                            ' front shifts that item to 1, but SelectedIndex is still 0, so a
                            ' plain assignment would raise nothing.
                            mIs強制的なSelectedIndexイベントを発生 = True
                            SelectedIndex = 0
                            mIsポップアップメニューのクリック動作 = False
                            Me.Refresh()
                            Exit Sub
                        Else
                            ' Input that is not an integer clears the selection. The forced flag
                            ' makes the events fire even if nothing was selected before.
                            mIsポップアップメニューのクリック動作 = True
                            mIs強制的なSelectedIndexイベントを発生 = True
                            SelectedIndex = -1
                            mIsポップアップメニューのクリック動作 = False
                            Me.Refresh()
                            Exit Sub
                        End If
                    Else
                        ' Cancelling the dialog leaves the selection and Items untouched.
                        Return
                    End If
                    End Using
                End If

                ' Matches by display text, so when items share a display text the first one is
                ' selected.
                Dim j As Integer
                For j = 0 To Items.Count - 1
                    If toolMenu.Text = Items(j).表示テキスト情報(0).表示テキスト Then
                        mIsポップアップメニューのクリック動作 = True
                        SelectedIndex = j
                        mIsポップアップメニューのクリック動作 = False
                        Exit Sub
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Ends the hover state and repaints with the normal colours.
    ''' </summary>
    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        mOnFocus = False
        PictureBox1.Refresh()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        ' Acts only on the first button-free move after entering. It repaints with the hover look,
        ' records the point for showToolTip, and reassigns the tooltip so it is shown at that
        ' point.
        If e.Button = Windows.Forms.MouseButtons.None Then
            If Not mOnFocus Then
                mOnFocus = True
                PictureBox1.Refresh()

                mMouseXY.X = e.X
                mMouseXY.Y = e.Y
                _Myツールチップ = _Myツールチップ
            End If
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
    End Sub
End Class
