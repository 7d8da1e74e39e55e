''' <summary>
''' Handles mouse work on a schedule chart drawn in a PictureBox: selecting blocks, stretching them
''' at the left or right edge, and sliding them sideways. MouseMove with no button held sets the
''' drag mode from where the pointer sits on the block under it. MouseDown then builds the selection
''' and stores the press point in the shared mDragPoint. MouseMove with the left button resizes or
''' shifts each selected block by the pointer's change since mDragPoint, and MouseUp clears the drag
''' mode. Ctrl adds to or toggles the selection, and at release appends any copy-source blocks to
''' the display list.
''' </summary>
Public Class c表示用スケジュール_短期系と福祉用具
    Inherits c表示用スケジュール_共通

    Public Overrides Function MouseDown(ByVal isKikan As Boolean, ByVal pic表示画面 As System.Windows.Forms.PictureBox, ByVal button As System.Windows.Forms.MouseButtons, ByVal x As Integer, ByVal y As Integer) As c表示用スケジュール_共通
        ' sch stays Nothing when the press is on empty chart space, which takes the Else branch
        ' below.
        Dim sch As c表示用スケジュール_共通 = Me.findスケジュールInポイント(True, x, y)
        If sch IsNot Nothing Then
            If button = System.Windows.Forms.MouseButtons.Left Then
                Dim isCntlKeyDown As Boolean
                isCntlKeyDown = My.Computer.Keyboard.CtrlKeyDown
                Debug.Print("CNTL key(短期系と福祉用具):" & isCntlKeyDown)

                ' The selection starts over unless Ctrl is held, and also whenever an edge mode is
                ' armed, so an edge resize begins with only the clicked block selected.
                If 選択中スケジュールリスト Is Nothing OrElse Not isCntlKeyDown _
                    OrElse IsInDrag = en.Mouseドラッグ状態.DragBottom _
                    OrElse IsInDrag = en.Mouseドラッグ状態.DragTop Then
                    選択中スケジュールリスト = New List(Of c表示用スケジュール_共通)
                    For Each item In 表示用スケジュールリスト
                        item.Isボタン_状態 = en.ボタン_状態.通常
                    Next
                End If

                ' Membership is checked by 更新キー rather than by object, so any entry with the same
                ' key counts as already selected.
                Dim isIn選択リスト状態 As Boolean = False
                For Each item In 選択中スケジュールリスト
                    If item.更新キー = sch.更新キー Then
                        isIn選択リスト状態 = True
                        Exit For
                    End If
                Next

                ' A Ctrl-click on a selected block deselects it, and any other click selects it
                ' and prepares a drag.
                If sch.Isボタン_状態 = en.ボタン_状態.選択中 AndAlso isCntlKeyDown Then
                    sch.Isボタン_状態 = en.ボタン_状態.通常
                    If isIn選択リスト状態 Then
                        選択中スケジュールリスト.Remove(sch)
                    End If
                Else
                    '選択リストに追加
                    If Not isIn選択リスト状態 Then
                        選択中スケジュールリスト.Add(sch)
                    End If
                    sch.Isボタン_状態 = en.ボタン_状態.選択中
                    ' An edge mode already set by hovering in MouseMove is kept, and a plain press
                    ' becomes a move.
                    If IsInDrag = en.Mouseドラッグ状態.DragNone Then
                        IsInDrag = en.Mouseドラッグ状態.DragMiddle
                    End If
                    ' The press point is the baseline from which MouseMove measures each step.
                    c表示用スケジュール_共通.mDragPoint.X = x
                    c表示用スケジュール_共通.mDragPoint.Y = y
                End If
                pic表示画面.Refresh()
            ElseIf button = System.Windows.Forms.MouseButtons.Right Then
                Debug.Print("週間ビュー：右ボタンクリック！！")
            End If

        Else
            ' A press on empty space drops both the selection and the copy source, and returns
            ' every block to its normal state.
            Me.選択中スケジュールリスト = Nothing
            複写元スケジュールリスト = Nothing

            For Each item In 表示用スケジュールリスト
                item.Isボタン_状態 = en.ボタン_状態.通常
            Next
            pic表示画面.Refresh()
        End If
        Return sch
    End Function

    Public Overrides Sub MouseUp(ByVal pic表示画面 As System.Windows.Forms.PictureBox, ByVal button As System.Windows.Forms.MouseButtons, ByVal x As Integer, ByVal y As Integer)
        Dim isCntlKeyDown As Boolean
        isCntlKeyDown = My.Computer.Keyboard.CtrlKeyDown
        ' Copy-source blocks join the display list only if Ctrl is still held at release, and the
        ' copy source is cleared either way.
        If isCntlKeyDown AndAlso 複写元スケジュールリスト IsNot Nothing Then
            For Each item In 複写元スケジュールリスト
                表示用スケジュールリスト.Add(item)
            Next
        End If
        複写元スケジュールリスト = Nothing
        ' The loop resets Me.IsInDrag, not the block, so the drag mode is cleared only when the
        ' display list has at least one entry.
        For Each sch In 表示用スケジュールリスト
            With sch
                If Not Me.IsInDrag = en.Mouseドラッグ状態.DragNone Then
                    Me.IsInDrag = en.Mouseドラッグ状態.DragNone
                End If
            End With
        Next
        pic表示画面.Refresh()
    End Sub

    Public Overrides Function MouseMove(ByVal isKikan As Boolean, ByVal pic表示画面 As System.Windows.Forms.PictureBox, ByVal button As System.Windows.Forms.MouseButtons,
                                        ByVal x As Integer, ByVal y As Integer, Optional ByVal isNoAction_Top As Boolean = False, Optional ByVal isNoAction_Bottom As Boolean = False) As c表示用スケジュール_共通
        Dim sch As c表示用スケジュール_共通 = Me.findスケジュールInポイント(True, x, y)
        ' In this mode only the hit block is returned, with no cursor or drag change.
        If isKikan Then
            Return sch
        End If

        If sch IsNot Nothing Then
            With sch
                If button = System.Windows.Forms.MouseButtons.None Then
                    ' The edge zones are 1 pixel either side. Example: left=100 and width=50 give
                    ' a left zone of x 99..101 and a right zone of 148..150. The left edge is
                    ' tested first, so it wins where the zones overlap on very narrow blocks.
                    If .left - 1 <= x _
                        And x <= .left + 1 _
                        And .top <= y _
                        And y <= .top + .height Then
                        Me.IsInDrag = en.Mouseドラッグ状態.DragTop
                        pic表示画面.Cursor = System.Windows.Forms.Cursors.VSplit
                    ElseIf _
                        .left + .width - 1 - 1 <= x _
                        And x <= .left + .width - 1 + 1 _
                        And .top <= y _
                        And y <= .top + .height Then
                        Me.IsInDrag = en.Mouseドラッグ状態.DragBottom
                        pic表示画面.Cursor = System.Windows.Forms.Cursors.VSplit
                    Else
                        Me.IsInDrag = en.Mouseドラッグ状態.DragNone
                        pic表示画面.Cursor = System.Windows.Forms.Cursors.Hand
                    End If
                End If
            End With
        Else
            ' Over empty space only the cursor changes, and the previous drag mode stays set.
            pic表示画面.Cursor = System.Windows.Forms.Cursors.Default
        End If

        If 選択中スケジュールリスト IsNot Nothing Then
            If button = System.Windows.Forms.MouseButtons.Left Then
                Dim dif As Integer = 0
                Dim move_left As Integer = 0

                If IsInDrag = en.Mouseドラッグ状態.DragTop Then
                    Debug.Print("Top ドラッグ中！！ x=" & x & " y=" & y & " SelCnt=" & 選択中スケジュールリスト.Count)
                    For Each item In 選択中スケジュールリスト
                        With item
                            sch = item
                            ' With mDragPoint.X=100, left=100, width=50 and x=90, dif=10 gives
                            ' left=90 and width=60, so the right edge stays at 149.
                            dif = mDragPoint.X - x
                            .left = x
                            .width += dif
                        End With
                    Next
                    pic表示画面.Refresh()
                    ' Moving the baseline to the current point makes the next MouseMove step
                    ' relative to this one.
                    c表示用スケジュール_共通.mDragPoint.X = x
                    c表示用スケジュール_共通.mDragPoint.Y = y
                    pic表示画面.Cursor = System.Windows.Forms.Cursors.VSplit
                ElseIf IsInDrag = en.Mouseドラッグ状態.DragBottom Then
                    For Each item In 選択中スケジュールリスト
                        With item
                            sch = item
                            ' This sets width to x-left+1, putting the right edge under the
                            ' pointer. Example: left=100, width=50, x=160 gives dif=-11 and
                            ' width=61.
                            dif = .left + .width - 1 - x
                            .width -= dif
                        End With
                    Next
                    pic表示画面.Refresh()
                    c表示用スケジュール_共通.mDragPoint.X = x
                    c表示用スケジュール_共通.mDragPoint.Y = y
                    pic表示画面.Cursor = System.Windows.Forms.Cursors.VSplit
                ElseIf IsInDrag = en.Mouseドラッグ状態.DragMiddle Then
                    For Each item In 選択中スケジュールリスト
                        With item
                            ' Each block moves by x minus mDragPoint.X. Going from 100 to 112
                            ' shifts every left by 12, because the drag point is updated only
                            ' after the loop.
                            dif = mDragPoint.X - x
                            .left -= dif
                        End With
                    Next
                    pic表示画面.Refresh()
                    pic表示画面.Cursor = System.Windows.Forms.Cursors.Hand
                    c表示用スケジュール_共通.mDragPoint.X = x
                    c表示用スケジュール_共通.mDragPoint.Y = y
                End If
            End If
        End If

        ' This returns the block under the pointer, or after an edge drag the last selected block
        ' processed.
        Return sch
    End Function

End Class
