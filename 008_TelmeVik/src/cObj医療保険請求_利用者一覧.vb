' Shows a scrollable list of insurance-billing users by reusing m行数 label rows per column over a
' painted PictureBox, with a VScrollBar value that gives the first visible item. Callers fill
' Items between BeginUpdate and EndUpdate; EndUpdate sizes the scrollbar, copies the visible items
' into the labels through refreshControl and shows the panel. Each scrollbar change re-runs
' refreshControl, so screen row i always shows Items(mScrl.Value + i), and mBase's Paint colors
' each row by its selection and error state. A label click or hover turns the last two characters
' of the label's Name, plus the scroll offset, back into an item index, and through that index the
' row's selection is toggled, events are raised or an error tooltip is shown.
Option Explicit On
Public Class cObj医療保険請求_利用者一覧
    ''' <summary>
    ''' Data for one row: the four 列 fields are the texts shown in the four label columns, and エラー要因
    ''' decides whether the row can be selected and how it is colored.
    ''' </summary>
    Public Class ObjListData
        Private mIs選択行 As Boolean
        Public FK_利用者 As String
        Public 列1氏名 As String
        Public 列2保険種類 As String
        Public 列3保険者番号 As String
        Public 列4記号番号 As String
        ''' <summary>
        ''' Any value other than エラー_なし stops the row from being toggled by clicks, SelectAll or
        ''' SelectClear, and Paint draws it with m選択不可色.
        ''' </summary>
        Public エラー要因 As en.請求_利用者JOB_定義
        ''' <summary>
        ''' Tooltip text; Event_MouseMove overwrites it for several error kinds, and a non-empty
        ''' value alone is enough for a tooltip even when the row has no error.
        ''' </summary>
        Public ErrMsg As String
        Public Property Is選択行 As Boolean
            Get
                Return mIs選択行
            End Get
            Set(ByVal Value As Boolean)
                If Value = True Then
                    Value = True
                End If
                mIs選択行 = Value
            End Set
        End Property
    End Class

    Public Event _MyValueChanged(ByVal sender As cObj医療保険請求_利用者一覧, ByVal changedData As ObjListData, ByVal idx As Integer)
    ''' <summary>
    ''' isCancel is ByRef, so a handler can set it True to stop Event_Click before the selection
    ''' changes.
    ''' </summary>
    Public Event _MySelectedChanging(ByVal sender As cObj医療保険請求_利用者一覧, ByVal changedData As ObjListData, ByRef isCancel As Boolean)
    ''' <summary>
    ''' Raised only after an error-free row's selection has flipped and the picture box has been
    ''' repainted.
    ''' </summary>
    Public Event _MySelectedChanged(ByVal sender As cObj医療保険請求_利用者一覧, ByVal changedData As ObjListData, ByVal idx As Integer)

    ''' <summary>
    ''' Holds every row; only m行数 of them are on screen at once, starting at mScrl.Value.
    ''' </summary>
    Public Items As New List(Of ObjListData)
    ''' <summary>
    ''' While True, Event_Click returns at once, so clicks neither raise events nor change
    ''' selection.
    ''' </summary>
    Public Isクリック無視 As Boolean
    Private mListIndex As Integer = -1
    ''' <summary>
    ''' A value outside -1 to Items.Count - 1 is not stored, but any value that differs from the
    ''' current one still repaints mBase.
    ''' </summary>
    Public Property ListIndex() As Integer
        Get
            Return mListIndex
        End Get
        Set(ByVal Value As Integer)
            If mListIndex <> Value Then
                If (-1 <= Value) And (Value < Me.Items.Count) Then
                    mListIndex = Value
                End If
                Me.mBase.Refresh()
            End If
        End Set
    End Property

    Dim WithEvents mContainer As Panel
    Dim WithEvents mBase As PictureBox
    Dim WithEvents mScrl As VScrollBar
    Dim mToolTip As ToolTip

    ''' <summary>
    ''' Each column array holds one label per screen row: index 0 is the caller's template label and
    ''' the rest are created in initControls.
    ''' </summary>
    Dim col1List() As Label
    Dim col2List() As Label
    Dim col3List() As Label
    Dim col4List() As Label

    ''' <summary>
    ''' Fixes the label array sizes, the panel height and the scrollbar's LargeChange.
    ''' </summary>
    Dim m行数 As Integer = 16

    ''' <summary>
    ''' With 16 rows of 20 pixels the panel is 20 * 16 = 320 pixels tall and the picture box 7 more,
    ''' 327.
    ''' </summary>
    Dim m行の高さ As Integer = 20

    Dim m背景色 As Color = Color.FromArgb(249, 253, 255)
    Dim m選択色 As New Color
    Dim m選択不可色 As New Color

    ''' <summary>
    ''' Set while refreshControl writes label text, so Event_ValueChanged ignores changes the list
    ''' makes itself.
    ''' </summary>
    Private mIsDisableEvent As Boolean = False
    ''' <summary>
    ''' Last mouse position that showed a tooltip; Event_MouseMove calls Show again only when the
    ''' position differs.
    ''' </summary>
    Private mOldX As Integer
    Private mOldY As Integer


    ''' <summary>
    ''' The panel stays hidden until EndUpdate; the template labels are moved to Top 3 and emptied
    ''' so initControls can stack copies below them.
    ''' </summary>
    Public Sub New(ByVal panelBase As Panel, _
                        ByVal picBase As PictureBox, ByVal scrlBase As VScrollBar, ByVal tooltip As ToolTip, _
                        ByVal 列1コントロール As Label, _
                        ByVal 列2コントロール As Label, _
                        ByVal 列3コントロール As Label, _
                        ByVal 列4コントロール As Label)


        mContainer = panelBase
        mContainer.Visible = False
        mToolTip = tooltip

        Dim addHeight As Integer = 0

        '縦幅の制御を簡略化（行の高さと行数から自動計算）
        mContainer.Height = m行の高さ * m行数 + addHeight

        mBase = picBase
        mBase.Height = 7 + mContainer.Height - addHeight

        mScrl = scrlBase
        mScrl.Height = mBase.Height

        m選択色 = PropIni.Get請求_選択色()
        m選択不可色 = PropIni.Get請求_選択不可色()

        ReDim col1List(m行数 - 1)
        ReDim col2List(m行数 - 1)
        ReDim col3List(m行数 - 1)
        ReDim col4List(m行数 - 1)


        列1コントロール.Top = 3
        col1List(0) = 列1コントロール
        列1コントロール.Text = ""

        列2コントロール.Top = 列1コントロール.Top
        col2List(0) = 列2コントロール
        列2コントロール.Text = ""


        列3コントロール.Top = 列1コントロール.Top
        col3List(0) = 列3コントロール
        列3コントロール.Text = ""

        列4コントロール.Top = 列1コントロール.Top
        col4List(0) = 列4コントロール
        列4コントロール.Text = ""

        ' Has to run after the col*List(0) entries are set, because each new label copies its
        ' position and size from the row above it.
        Me.initControls()

    End Sub


    ''' <summary>
    ''' Each new label sits m行の高さ below the one above it, e.g. row 2 of a column at Top 3 + 20 = 23.
    ''' Every label gets Event_Click; only name labels get tooltip handling on MouseMove and
    ''' MouseLeave, while the other columns and mBase only refocus the panel on MouseMove.
    ''' </summary>
    Private Sub initControls()
        '' 上下位置を調整するための基準コントロール
        '' 一覧生成時にTop、Leftを設定する
        Dim thCtl As Control = Nothing

        '' ラベルの高さ
        Dim コントロール高さ As Integer = Me.m行の高さ

        AddHandler mBase.MouseMove, AddressOf Event_その他のコントロール_MouseMove


        '' 氏名
        For idx As Integer = 0 To col1List.Length - 1
            If (0 = idx) Then
                '' 1行目はname以外既に設定済み
                thCtl = col1List(0)
            Else
                '' 1行目以外はインスタンス生成、コントロールの状態をセット
                col1List(idx) = New Label

                '' インスタンス生成後にTop,Leftを設定する
                thCtl = Me.createControls(col1List(idx), False, "lbl氏名" & String.Format("{0:00}", idx + 1), _
                                        thCtl.Left, _
                                        thCtl.Top + コントロール高さ + 0, _
                                        thCtl.Width, _
                                        thCtl.Height)
            End If
            AddHandler col1List(idx).MouseMove, AddressOf Event_MouseMove
            AddHandler col1List(idx).MouseLeave, AddressOf Event_MouseLeave
            AddHandler col1List(idx).Click, AddressOf Event_Click
        Next

        '' 保険種類
        For idx As Integer = 0 To col2List.Length - 1
            If (0 = idx) Then
                '' 1行目はname以外既に設定済み
                thCtl = col2List(0)
            Else
                '' 1行目以外はインスタンス生成、コントロールの状態をセット
                col2List(idx) = New Label

                '' インスタンス生成後にTop,Leftを設定する
                thCtl = Me.createControls(col2List(idx), False, "lbl保険種類" & String.Format("{0:00}", idx + 1), _
                                        thCtl.Left, _
                                        thCtl.Top + コントロール高さ + 0, _
                                        thCtl.Width, _
                                        thCtl.Height)
            End If
            AddHandler col2List(idx).Click, AddressOf Event_Click
            AddHandler col2List(idx).MouseMove, AddressOf Event_その他のコントロール_MouseMove

        Next

        '' 保険者番号
        For idx As Integer = 0 To col3List.Length - 1
            If (0 = idx) Then
                '' 1行目はname以外既に設定済み
                thCtl = col3List(0)
            Else
                '' 1行目以外はインスタンス生成、コントロールの状態をセット
                col3List(idx) = New Label

                '' インスタンス生成後にTop,Leftを設定する
                thCtl = Me.createControls(col3List(idx), False, "lbl保険者番号" & String.Format("{0:00}", idx + 1), _
                                        thCtl.Left, _
                                        thCtl.Top + コントロール高さ + 0, _
                                        thCtl.Width, _
                                        thCtl.Height)
            End If
            AddHandler col3List(idx).Click, AddressOf Event_Click
            AddHandler col3List(idx).MouseMove, AddressOf Event_その他のコントロール_MouseMove

        Next

        '' 記号番号
        For idx As Integer = 0 To col4List.Length - 1
            If (0 = idx) Then
                '' 1行目はname以外既に設定済み
                thCtl = col4List(0)
            Else
                '' 1行目以外はインスタンス生成、コントロールの状態をセット
                col4List(idx) = New Label

                '' インスタンス生成後にTop,Leftを設定する
                thCtl = Me.createControls(col4List(idx), False, "lbl記号番号" & String.Format("{0:00}", idx + 1), _
                                        thCtl.Left, _
                                        thCtl.Top + コントロール高さ + 0, _
                                        thCtl.Width, _
                                        thCtl.Height)
            End If
            AddHandler col4List(idx).Click, AddressOf Event_Click

            AddHandler col4List(idx).MouseMove, AddressOf Event_その他のコントロール_MouseMove

        Next

    End Sub

    ''' <summary>
    ''' Adds ctl to mContainer unless isNoAddContainer is True, applies the name, bounds and black
    ''' text, brings it in front of its siblings and returns the same control.
    ''' </summary>
    Private Function createControls(ByVal ctl As Control, ByVal isNoAddContainer As Boolean, _
                                        ByVal name As String, ByVal left As Integer, ByVal top As Integer, _
                                        ByVal width As Integer, ByVal height As Integer) As Control
        Dim func As Control = ctl


        If isNoAddContainer = False Then Me.mContainer.Controls.Add(ctl)

        func.Name = name

        func.Left = left
        func.Top = top
        func.Width = width
        func.Height = height
        func.ForeColor = Color.Black


        '' 再描画！
        func.BringToFront()

        '' 破棄
        func = Nothing

        Return ctl

    End Function

    ''' <summary>
    ''' Only empties Items; callers then add rows and call EndUpdate to show them.
    ''' </summary>
    Public Sub BeginUpdate()
        Items.Clear()
    End Sub
    Public Sub EndUpdate()
        ' Maximum is Items.Count - 1 (never below 0) and LargeChange is m行数, so the highest top
        ' row a user can reach is Maximum - LargeChange + 1; e.g. 40 items give Maximum 39 and top
        ' rows 0 to 24.
        With mScrl
            .Minimum = 0
            .Value = 0
            .Maximum = Math.Max(.Minimum, Items.Count - 1)
            .SmallChange = 1
            .LargeChange = m行数
        End With
        Me.refreshControl()
        mContainer.Visible = True
    End Sub

    ''' <summary>
    ''' Keeps the items and their エラー要因, so the row count and the error colors stay and only the
    ''' texts and selection are blanked.
    ''' </summary>
    Public Sub ClearLines()
        For Each ld As ObjListData In Items
            With ld
                .Is選択行 = False
                .列1氏名 = ""
                .列2保険種類 = ""
                .列3保険者番号 = ""
                .列4記号番号 = ""
            End With
        Next
        Me.refreshControl()

    End Sub

    ''' <summary>
    ''' Only error-free rows are touched here and in SelectClear.
    ''' </summary>
    Public Sub SelectAll()
        For Each ld As ObjListData In Items
            With ld
                If .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then .Is選択行 = True
            End With
        Next
        Me.Refresh()
    End Sub

    Public Sub SelectClear()
        For Each ld As ObjListData In Items
            With ld
                If .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then .Is選択行 = False
            End With
        Next
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' ObjListData does not override Equals, so only the first item that is the same instance as ld
    ''' is marked. Unlike a click, this ignores エラー要因 and raises no events.
    ''' </summary>
    Public Sub SelectData(ByVal ld As ObjListData)
        For Each dl As ObjListData In Items
            If dl.Equals(ld) Then
                dl.Is選択行 = True
                Exit For
            End If
        Next
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' An out-of-range index selects nothing but still refreshes.
    ''' </summary>
    Public Sub SelectData(ByVal lineIndex As Integer)
        If 0 <= lineIndex AndAlso lineIndex < Items.Count Then
            Items.Item(lineIndex).Is選択行 = True
        End If


        Me.Refresh()
    End Sub

    Public Shadows Sub Refresh()
        Me.refreshControl()

    End Sub

    ''' <summary>
    ''' Fills the whole box with m背景色, then for each screen row draws a gradient band and a gray
    ''' bottom line, moving down h pixels each time. Selected rows take m選択色; error rows take m選択不可色
    ''' with green text for missing results or required-field errors and dark red for any other
    ''' error.
    ''' </summary>
    Private Sub mBase_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles mBase.Paint
        '座標指定（始点）
        Dim px As Integer = 0
        Dim py As Integer = 0
        Dim h As Integer = 0
        Dim lData As Integer

        Dim bg As Color
        Dim allow_blue_start As Color
        Dim allow_gray As Color

        Dim g As System.Drawing.Graphics = e.Graphics


        Dim x1 As Integer = 0
        Dim y1 As Integer = 0

        x1 = mBase.Width
        y1 = mBase.Height
        lData = Me.m行数

        '座標指定（終点）
        Dim px1 As Integer = px + x1
        Dim py1 As Integer = py + y1

        '四角形
        bg = Me.m背景色

        Dim thFontColor As Color = Color.Black

        allow_blue_start = Color.FromArgb(240, 250, 255)

        allow_gray = Color.FromArgb(128, 128, 128)

        '' 背景設定
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, px, py, px1, py1, bg, bg, 1)

        py1 = 0
        h = Me.m行の高さ

        For i As Integer = 0 To lData - 1
            thFontColor = Color.Black

            bg = Me.m背景色
            allow_blue_start = Color.FromArgb(240, 250, 255)
            ' Screen row i shows item mScrl.Value + i.
            If (i < Items.Count) AndAlso Items.Item(mScrl.Value + i).Is選択行 Then
                bg = Me.m選択色
                allow_blue_start = bg
            Else

                If i < Items.Count Then
                    With Items.Item(mScrl.Value + i)
                        If .エラー要因 <> en.請求_利用者JOB_定義.エラー_なし Then
                            bg = Me.m選択不可色
                            allow_blue_start = bg

                            If .エラー要因 = en.請求_利用者JOB_定義.エラー_実績データ_なし Then
                                thFontColor = Color.Green

                            ElseIf .エラー要因 = en.請求_利用者JOB_定義.エラー_必須項目エラー Then
                                thFontColor = Color.Green
                            ElseIf .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                            Else
                                thFontColor = Color.FromArgb(192, 0, 0)

                            End If

                        End If
                    End With

                End If
            End If

            ' Only the name column's text color follows the error kind, while all four columns
            ' take the row's background; comparing first avoids setting unchanged properties.
            If Me.col1List(i).ForeColor <> thFontColor Then Me.col1List(i).ForeColor = thFontColor
            If Me.col1List(i).BackColor <> bg Then Me.col1List(i).BackColor = bg
            If Me.col2List(i).BackColor <> bg Then Me.col2List(i).BackColor = bg
            If Me.col3List(i).BackColor <> bg Then Me.col3List(i).BackColor = bg
            If Me.col4List(i).BackColor <> bg Then Me.col4List(i).BackColor = bg


            ' Row 0's band covers y 0 to 20 and its gray line is drawn at y 19, the band's last
            ' pixel row.
            fc.gグラフィック関係.draw四角形_グラデーション(g, px, py1, px1, py1 + h, allow_blue_start, bg)
            fc.gグラフィック関係.draw直線(g, px, py1 + h - 1, px1, py1 + h - 1, allow_gray, 1)
            py1 = py1 + h

        Next


    End Sub

    ''' <summary>
    ''' Covers dragging, the wheel handler and the reset in EndUpdate, so the labels always follow
    ''' the scroll position.
    ''' </summary>
    Private Sub mScrl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mScrl.ValueChanged
        Me.refreshControl()
    End Sub

    ''' <summary>
    ''' Fills each screen row from Items(mScrl.Value + i), or hides its labels past the end; e.g.
    ''' with 20 items and Value 10, rows 0 to 9 show items 10 to 19 and rows 10 to 15 are hidden. It
    ''' then repaints mBase so the colors match the new items.
    ''' </summary>
    Private Sub refreshControl()
        Dim idx As Integer

        'col
        For i As Integer = 0 To col1List.Length - 1
            idx = Me.mScrl.Value + i

            If (0 <= idx) AndAlso (idx < Me.Items.Count) Then

                col1List(i).Visible = True
                col2List(i).Visible = True
                col3List(i).Visible = True
                col4List(i).Visible = True

                Me.mIsDisableEvent = True

                col1List(i).Text = Me.Items(idx).列1氏名
                col2List(i).Text = Me.Items(idx).列2保険種類
                col3List(i).Text = Me.Items(idx).列3保険者番号
                col4List(i).Text = Me.Items(idx).列4記号番号

                Me.mIsDisableEvent = False


            Else
                col1List(i).Visible = False
                col2List(i).Visible = False
                col3List(i).Visible = False
                col4List(i).Visible = False

            End If
            ' Clearing the name tooltip on each refresh keeps a message from an earlier scroll
            ' position off a label that now shows another item.
            Me.mToolTip.SetToolTip(col1List(i), "")
        Next

        Me.mBase.Refresh()

    End Sub

    ''' <summary>
    ''' Raises _MyValueChanged for the row of a checkbox or of a radio button that became checked,
    ''' then refocuses the panel; it does nothing while mIsDisableEvent is set.
    ''' </summary>
    Private Sub Event_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.mIsDisableEvent = True Then
            Return
        End If

        Dim ctl As Control = CType(sender, Control)
        Dim Kbn As Boolean = False
        Dim value As Boolean
        Dim name As String
        With ctl
            If TypeOf (ctl) Is CheckBox Then
            Else
            End If
        End With
        '対象行の取得
        Dim index As Integer = Me.mScrl.Value + fc.ToInt(Mid(ctl.Name, ctl.Name.Length - 1), False) - 1

        If (0 <= index) And (index < Me.Items.Count) Then
        Else
            Return
        End If

        '保存用（コントロール ==> データ）
        If TypeOf sender Is CheckBox Then
            Dim chk As CheckBox
            chk = TryCast(sender, CheckBox)
            name = LCase(chk.Name)
            value = chk.Checked
        ElseIf TypeOf sender Is RadioButton Then
            Dim opt As RadioButton
            opt = TryCast(sender, RadioButton)

            ' An unchecked radio button returns here, so only the newly checked option of a group
            ' raises the event.
            If Not (opt.Checked) Then Return

            name = LCase(opt.Name)
            Kbn = opt.Checked


        Else

        End If

        RaiseEvent _MyValueChanged(Me, Me.Items.Item(index), index)
        mContainer.Focus()


    End Sub

    Private Sub Event_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.Isクリック無視 Then
            Return
        End If

        Dim ctl As Control = TryCast(sender, Control)
        Dim index As Integer


        If ctl Is Nothing Then
            '' エラー回避
            Return
        End If

        ' e.g. clicking lbl保険種類05 with mScrl.Value 10 gives 5 - 1 + 10 = item 14.
        index = fc.ToInt(Mid(ctl.Name, ctl.Name.Length - 1), False) - 1 + Me.mScrl.Value

        If (0 <= index) AndAlso (index < Me.Items.Count) Then
        Else
            '' エラー回避
            Return
        End If


        Dim bCancel As Boolean = False

        RaiseEvent _MySelectedChanging(Me, Me.Items.Item(index), bCancel)
        If bCancel Then Return

        Dim ld As ObjListData = Items.Item(index)
        ' A row with an error is not toggled and raises no _MySelectedChanged, although
        ' _MySelectedChanging has already fired for it.
        If ld.エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
            ld.Is選択行 = Not ld.Is選択行
            If ld.Is選択行 Then
                Dim oldIsDisableEvent As Boolean = Me.mIsDisableEvent
                Me.mIsDisableEvent = True

                Me.mIsDisableEvent = oldIsDisableEvent
            End If

            ' Selection only affects Paint, which also sets the labels' back colors, so repainting
            ' mBase is enough.
            Me.mBase.Refresh()

            RaiseEvent _MySelectedChanged(Me, Me.Items.Item(index), index)

        End If


    End Sub

    Private Sub Event_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim cntrl As Control = TryCast(sender, Control)
        Dim lidx As Integer

        If Not (cntrl Is Nothing) Then
            lidx = fc.ToInt(Mid(cntrl.Name, cntrl.Name.Length - 1), False) - 1 + Me.mScrl.Value
            If (0 <= lidx) AndAlso (lidx < Me.Items.Count) Then

                ' A tooltip appears when the row has an error or already holds ErrMsg text; the
                ' listed error kinds overwrite ErrMsg, while エラー_被保_なし and unlisted kinds keep
                ' what it held.
                If (Me.Items.Item(lidx).エラー要因) <> en.請求_利用者JOB_定義.エラー_なし OrElse "" <> Items(lidx).ErrMsg Then
                    Select Case Me.Items.Item(lidx).エラー要因
                        Case en.請求_利用者JOB_定義.エラー_実績が暫定

                            Items.Item(lidx).ErrMsg = "実績が「暫定」のままです"

                        Case en.請求_利用者JOB_定義.エラー_実績データ_なし
                            Items.Item(lidx).ErrMsg = "実績が存在しません"

                        Case en.請求_利用者JOB_定義.エラー_終了理由_未設定
                            Items.Item(lidx).ErrMsg = "利用者情報で、中止日付が設定されているのに中止理由が設定されていません"
                        Case en.請求_利用者JOB_定義.エラー_実績が請求対象外
                            Items.Item(lidx).ErrMsg = "実績が「請求対象外」のままです"

                        Case en.請求_利用者JOB_定義.エラー_被保_なし

                        Case en.請求_利用者JOB_定義.エラー_被保険者証_申請区分
                            Items.Item(lidx).ErrMsg = "利用者の被保険者証の申請区分が「認定済み」ではありません"

                        Case en.請求_利用者JOB_定義.エラー_被保険者証_償還払い
                            Items.Item(lidx).ErrMsg = "利用者の被保険者証が「償還払い」のため、請求できません"

                        Case Else

                    End Select
                    If (mOldX <> e.X OrElse mOldY <> e.Y) Then
                        mOldX = e.X : mOldY = e.Y
                        ' Shown one pixel right of and below the cursor, for 10000 ms.
                        mToolTip.Show(Items.Item(lidx).ErrMsg, cntrl, e.X + 1, e.Y + 1, 10000)
                    End If
                Else
                End If
            End If

            ' After any tooltip handling the panel is refocused, as for the other controls.
            Event_その他のコントロール_MouseMove(sender, e)

        End If

    End Sub

    ''' <summary>
    ''' Wired to mBase and to the non-name labels; name labels reach it through Event_MouseMove.
    ''' </summary>
    Private Sub Event_その他のコントロール_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        '' マウスが移動したときに制御が存在すれば、コントロール領域の外枠処理にて問題が発生。
        '' すなわち、マウスがシーケンシャルに動いている場合、領域の外にでたとしても内部領域と見なされる。
        '' その際に、最終的な制御にフォーカスを設定すればよい。
        '' Focusインスタンスは最終的に設定される（ていうか、イベントをフックしており、
        '' 複数呼び出されてもコントロールを特定可能な Namecの操作をしているため、マウス座標<Left or Top>のとき有効に見えるだけ）

        Me.mContainer.Focus()
    End Sub

    ''' <summary>
    ''' Only name labels are wired here, and only they show tooltips.
    ''' </summary>
    Private Sub Event_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        mToolTip.Hide(CType(sender, Control))
    End Sub

    Private Sub mContainer_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mContainer.MouseWheel

        ' Outside the panel's area, focus passes to the parent and the list does not scroll.
        If e.X < 0 OrElse e.X > Me.mContainer.Width OrElse e.Y < 0 OrElse e.Y > Me.mContainer.Height Then
            ' 範囲外
            Me.mContainer.Parent.Focus()
            Return
        End If

        ' Each 120-unit notch moves one row against Delta's sign; CInt rounds half to even, so a
        ' 60-unit delta gives 0.5 and does not scroll.
        Dim idx As Integer = Me.mScrl.Value - CInt(e.Delta * 1 / 120)
        If idx < Me.mScrl.Minimum Then idx = Me.mScrl.Minimum
        ' Keeps Value between Minimum and Maximum - LargeChange + 1; e.g. 40 items at Value 24
        ' with Delta -120 give 25, clamped to 24, and with 10 items 9 - 16 + 1 = -6, so the next
        ' line lifts it back to 0.
        If idx + Me.mScrl.LargeChange > Me.mScrl.Maximum + 1 Then idx = Me.mScrl.Maximum - Me.mScrl.LargeChange + 1
        If idx < Me.mScrl.Minimum Then idx = Me.mScrl.Minimum

        Me.mScrl.Value = idx

    End Sub
End Class
