''' <summary>
''' Shows Items as a scrolling list of twelve fixed label rows drawn over a PictureBox, with the
''' scrollbar value picking which item sits in the top row. Callers fill Items between BeginUpdate
''' and EndUpdate, and EndUpdate resets the scroll range and makes the panel visible. Clicking a row
''' raises the cancellable _MySelectedChanging, then flips the selection of error-free rows and
''' raises _MySelectedChanged. Paint colours each row band and its labels by selection,
''' other-office, prevention and error state, and hovering the name column shows the row's error
''' text as a tooltip. Every handler finds its item from the last two digits of the label's name
''' plus the scroll offset.
''' </summary>
Public Class cObj利用者請求_利用者一覧

    Public Event _MyValueChanged(ByVal sender As cObj利用者請求_利用者一覧, ByVal changedData As ObjListData)
    ''' <summary>
    ''' Handlers set isCancel to True to stop the toggle; it is raised before the error check, so it
    ''' also fires for rows that will not change.
    ''' </summary>
    Public Event _MySelectedChanging(ByVal sender As cObj利用者請求_利用者一覧, ByVal changedData As ObjListData, ByRef isCancel As Boolean)
    ''' <summary>
    ''' Raised only after an error-free row has had its selection flipped and the base repainted.
    ''' </summary>
    Public Event _MySelectedChanged(ByVal sender As cObj利用者請求_利用者一覧, ByVal changedData As ObjListData)


    ''' <summary>
    ''' One list row; refreshControl copies the four 列 strings unchanged into the four labels of its
    ''' row.
    ''' </summary>
    Public Class ObjListData
        Private mIs選択行 As Boolean
        Public Is他事業所 As Boolean
        Public Is予防 As Boolean

        Public FK_利用者 As String

        ''' <summary>
        ''' 列1に入る文字列
        ''' </summary>
        ''' <remarks></remarks>
        Public 列1氏名 As String

        ''' <summary>
        ''' 列2に入る文字列
        ''' </summary>
        ''' <remarks></remarks>
        Public 列2被保番号 As String

        ''' <summary>
        ''' 列3に入る文字列
        ''' </summary>
        ''' <remarks></remarks>
        Public 列3サービス中止日付 As String

        ''' <summary>
        ''' 列4に入る文字列
        ''' </summary>
        ''' <remarks></remarks>
        Public 列4サービス中止理由 As String

        ''' <summary>
        ''' Any value other than エラー_なし locks the row: clicks, SelectAll and SelectClear leave Is選択行
        ''' alone, paint uses 選択不可色, and hovering shows ErrMsg.
        ''' </summary>
        Public エラー要因 As en.請求_利用者JOB_定義
        ''' <summary>
        ''' Event_MouseMove overwrites this for most error causes; a message set by the caller still
        ''' shows on hover even when エラー要因 is エラー_なし.
        ''' </summary>
        Public ErrMsg As String


        ''' <summary>
        ''' ソート用（保険者コード）
        ''' </summary>
        ''' <remarks></remarks>
        Public 非表示_保険者番号 As String

        ''' <summary>
        ''' 選択されている行です
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Is選択行() As Boolean
            Get
                Return mIs選択行
            End Get
            Set(ByVal value As Boolean)
                If value = True Then value = value

                Me.mIs選択行 = value
            End Set
        End Property

    End Class


    ''' <summary>
    ''' Callers may change this list directly; the labels only reflect it after Refresh, EndUpdate
    ''' or a scroll.
    ''' </summary>
    Public Items As New List(Of ObjListData)

    ''' <summary>
    ''' While True, Event_Click returns at once, so no events fire and no selection changes.
    ''' </summary>
    Public Isクリック無視 As Boolean

    '--------------------------------------------------------------------------
    Private mListIndex As Integer = -1
    Public Property ListIndex() As Integer
        Get
            Return mListIndex
        End Get
        Set(ByVal value As Integer)
            ' Setting the same value returns before the repaint.
            If mListIndex = value Then Exit Property

            ' Out-of-range values are dropped but still repaint; with 5 items, setting 5 keeps the
            ' old index.
            If -1 <= value AndAlso value < Items.Count Then
                mListIndex = value
            End If

            Me.mBase.Refresh()
        End Set
    End Property

    Private WithEvents mContainer As Panel
    Private WithEvents mBase As PictureBox
    Private WithEvents mScrl As VScrollBar

    Private mToolTip As ToolTip

    Private col1List() As Label
    Private col2List() As Label
    Private col3List() As Label
    Private col4List() As Label

    ''' <summary>
    ''' Row count of the grid, also used as the scrollbar's LargeChange and as paint's loop bound.
    ''' </summary>
    Private m行数 As Integer = 12


    Private m行の高さ As Integer = 20
    Private m背景色 As Color = Color.FromArgb(249, 253, 255)
    '--------------------------------------------------------------------------

    Private m選択色 As Color = Nothing
    Private m選択不可色 As Color = Nothing

    Private mIsDisableEvent As Boolean = False

    Public Sub New(ByVal panelBase As Panel, picBase As PictureBox, scrlBase As VScrollBar, ByVal tooltip As ToolTip, _
                   ByVal 列1コントロール As Label, ByVal 列2コントロール As Label, ByVal 列3コントロール As Label, ByVal 列4コントロール As Label)

        Me.mContainer = panelBase
        Me.mContainer.Visible = False
        Me.mToolTip = tooltip


        Dim col1幅 As Integer = 0

        ' col1幅 is 0, so the panel is 20 × 12 = 240 pixels tall.
        Me.mContainer.Height = Me.m行の高さ * Me.m行数 + col1幅

        Me.mBase = picBase
        ' The PictureBox is 7 pixels taller than the panel (247), and the scrollbar is sized to
        ' match it.
        Me.mBase.Height = 7 + Me.mContainer.Height - col1幅

        Me.mScrl = scrlBase
        Me.mScrl.Height = Me.mBase.Height

        ' Read once here, so later changes to these settings are not seen; the other-office
        ' colour, by contrast, is read on every paint.
        Me.m選択色 = PropIni.Get請求_選択色()
        Me.m選択不可色 = PropIni.Get請求_選択不可色()

        ' Each array gets 12 slots (0 to 11); slot 0 takes the caller's label and initControls
        ' fills the rest.
        ReDim col1List(m行数 - 1)
        ReDim col2List(m行数 - 1)
        ReDim col3List(m行数 - 1)
        ReDim col4List(m行数 - 1)

        列2コントロール.Width = 80
        列1コントロール.Top = 3
        Me.col1List(0) = 列1コントロール
        列1コントロール.Text = ""

        列2コントロール.Top = 列1コントロール.Top
        Me.col2List(0) = 列2コントロール
        列2コントロール.Text = ""

        列3コントロール.Top = 列1コントロール.Top
        Me.col3List(0) = 列3コントロール
        列3コントロール.Text = ""

        列4コントロール.Top = 列1コントロール.Top
        Me.col4List(0) = 列4コントロール
        列4コントロール.Text = ""

        ' Must run after slot 0 of every array is set, since each new label copies its geometry
        ' from the one above.
        Me.initControls()
    End Sub

    ''' <summary>
    ''' Each column's loop places row n at row 0's Top plus n × 20, so with row 0 at Top 3, row 3
    ''' sits at Top 63.
    ''' </summary>
    Private Sub initControls()

        Dim ctl As Control = Nothing

        Dim Line As Integer = 0

        Dim yOffset As Integer = Me.m行の高さ

        ' Hovering empty base area focuses the container, so wheel turns reach
        ' mContainer_MouseWheel.
        AddHandler Me.mBase.MouseMove, AddressOf Event_その他のコントロール_MouseMove

        For Line = 0 To Me.col1List.Length - 1 ' 1行につき 1

            If Line = 0 Then
                ctl = Me.col1List(0)
            Else
                Me.col1List(Line) = New Label()
                ' The two-digit suffix (lbl氏名01 to lbl氏名12) is read back by the click and hover
                ' handlers to find the row, so this format must match their parsing.
                ctl = createControls(Me.col1List(Line), False, "lbl氏名" & String.Format("{0:00}", Line + 1), ctl.Left, ctl.Top + yOffset + 0, ctl.Width, ctl.Height)
            End If

            ' Only the name column gets the tooltip and MouseLeave handlers; the other columns
            ' just refocus the container on hover.
            AddHandler Me.col1List(Line).MouseMove, AddressOf Event_MouseMove
            AddHandler Me.col1List(Line).MouseLeave, AddressOf Event_MouseLeave
            AddHandler Me.col1List(Line).Click, AddressOf Event_Click
        Next Line

        For Line = 0 To Me.col2List.Length - 1 ' 1行につき 1

            If Line = 0 Then
                ctl = Me.col2List(0)
            Else
                Me.col2List(Line) = New System.Windows.Forms.Label()
                ctl = createControls(Me.col2List(Line), False, "lbl被保番号" & String.Format("{0:00}", Line + 1), ctl.Left, ctl.Top + yOffset + 0, ctl.Width, ctl.Height)
            End If

            AddHandler Me.col2List(Line).Click, AddressOf Event_Click
            AddHandler Me.col2List(Line).MouseMove, AddressOf Event_その他のコントロール_MouseMove
        Next Line

        For Line = 0 To Me.col3List.Length - 1 ' 1行につき 1

            If Line = 0 Then
                ctl = Me.col3List(0)
            Else
                Me.col3List(Line) = New System.Windows.Forms.Label()
                ctl = createControls(Me.col3List(Line), False, "lblサービス中止日付" & String.Format("{0:00}", Line + 1), ctl.Left, ctl.Top + yOffset + 0, ctl.Width, ctl.Height)
            End If

            AddHandler Me.col3List(Line).Click, AddressOf Event_Click
            AddHandler Me.col3List(Line).MouseMove, AddressOf Event_その他のコントロール_MouseMove
        Next Line

        For Line = 0 To Me.col4List.Length - 1 ' 1行につき 1

            If Line = 0 Then
                ctl = Me.col4List(0)
            Else
                Me.col4List(Line) = New System.Windows.Forms.Label()
                ctl = createControls(Me.col4List(Line), False, "lblサービス中止理由" & String.Format("{0:00}", Line + 1), ctl.Left, ctl.Top + yOffset + 0, ctl.Width, ctl.Height)
            End If

            AddHandler Me.col4List(Line).Click, AddressOf Event_Click
            AddHandler Me.col4List(Line).MouseMove, AddressOf Event_その他のコントロール_MouseMove
        Next Line

        ' Raised above the labels just added to the container so they cannot cover it.
        Me.mScrl.BringToFront()
    End Sub

    Private Function createControls(ByVal ctl As Control, ByVal isNoAddContainer As Boolean, _
                         ByVal name As String, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer) As Control
        With ctl
            ' Every call here passes False, so every new label is added to mContainer.
            If isNoAddContainer = False Then Me.mContainer.Controls.Add(ctl)
            .Name = name
            .Left = left
            .Top = top
            .Width = width
            .Height = height

            ' Columns 2 to 4 keep this black text; paint recolours only column 1.
            .ForeColor = Color.Black

            .BringToFront()
        End With

        Return ctl
    End Function

    ''' <summary>
    ''' Only empties Items; the scrollbar keeps its old range until EndUpdate.
    ''' </summary>
    Public Sub BeginUpdate()

        Me.Items.Clear()

    End Sub

    Public Sub EndUpdate()

        With Me.mScrl
            .Minimum = 0
            ' Value is reset before Maximum is lowered, so it is never left above the new range.
            .Value = 0
            ' With 30 items, Maximum is 29 and LargeChange 12, so the last full page starts at
            ' Value 18; with no items Maximum stays 0.
            .Maximum = Math.Max(.Minimum, Me.Items.Count - 1)
            .SmallChange = 1
            .LargeChange = Me.m行数
        End With

        refreshControl()
        ' The panel has been hidden since the constructor and first appears here.
        Me.mContainer.Visible = True
    End Sub

    ''' <summary>
    ''' Keeps the items and their error state, so rows stay visible with blank text and no
    ''' selection.
    ''' </summary>
    Public Sub ClearLines()

        For Each ld As ObjListData In Me.Items
            With ld
                .Is選択行 = False

                .列1氏名 = ""
                .列2被保番号 = ""
                .列3サービス中止日付 = ""
                .列4サービス中止理由 = ""
            End With
        Next ld

        refreshControl()
    End Sub

    ''' <summary>
    ''' Error rows keep whatever selection they already had.
    ''' </summary>
    Public Sub SelectAll()

        For Each ld As ObjListData In Me.Items
            With ld
                If .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                    .Is選択行 = True
                End If
            End With
        Next ld

        Me.Refresh()
    End Sub

    Public Sub SelectClear()

        For Each ld As ObjListData In Me.Items
            With ld
                If .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                    .Is選択行 = False
                End If
            End With
        Next ld

        Me.Refresh()
    End Sub

    ''' <summary>
    ''' ObjListData does not override Equals, so this matches the same instance; only the first
    ''' match is selected, and nothing is deselected.
    ''' </summary>
    Public Sub SelectData(ByVal ld As ObjListData)
        For Each x As ObjListData In Me.Items
            If x.Equals(ld) = True Then
                x.Is選択行 = True
                Exit For
            End If
        Next x

        Me.Refresh()
    End Sub

    Public Sub SelectData(ByVal lineIndex As Integer)
        If 0 <= lineIndex AndAlso lineIndex < Me.Items.Count Then
            ' No error check here, unlike a click, so an error row can be selected this way.
            Me.Items(lineIndex).Is選択行 = True
        End If

        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Re-binds label texts and repaints the base.
    ''' </summary>
    Public Sub Refresh()
        refreshControl()
    End Sub

    ''' <summary>
    ''' Besides drawing the row bands, this sets the label colours, so those colours change only
    ''' when the base repaints.
    ''' </summary>
    Private Sub mBase_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles mBase.Paint

        Dim g As Graphics = e.Graphics

        Dim strTop As Integer = 0
        Dim StrLeft As Integer = 0
        Dim Width As Integer = mBase.Width
        Dim Height As Integer = mBase.Height
        Dim maxLine As Integer = Me.m行数
        Dim endRight As Integer = StrLeft + Width
        Dim endBottom As Integer = strTop + Height


        Dim sColor As Color = Me.m背景色    '背景色　少し青っぽい色
        Dim bColor As Color = Color.Black
        Dim sColor2 As Color = Color.FromArgb(240, 250, 255) '背景色
        Dim lColor As Color = Color.FromArgb(128, 128, 128)

        '●枠
        gグラフィック関係.draw四角形_塗りつぶし(g, StrLeft, strTop, endRight, endBottom, sColor, sColor, 1)

        '●内容
        Dim htop As Integer
        Dim rowHeight As Integer

        htop = 0
        rowHeight = Me.m行の高さ

        Dim i As Integer

        For i = 0 To maxLine - 1
            bColor = Color.Black

            sColor = Me.m背景色
            sColor2 = Color.FromArgb(240, 250, 255)

            ' A selected row takes the selection colour over the other-office and error colours,
            ' and a prevention row gets blue text.
            If i < Me.Items.Count _
                        AndAlso Me.Items(Me.mScrl.Value + i).Is選択行 = True Then
                sColor = Me.m選択色
                sColor2 = sColor

                If Me.Items(Me.mScrl.Value + i).Is予防 = True Then
                    bColor = Color.FromArgb(118, 118, 250)

                End If
            Else

                ' For an unselected row, the other-office colour applies first and an error then
                ' overrides it; error text is green for missing records and dark red for other
                ' errors, replacing the prevention text colour.
                If i < Me.Items.Count Then
                    With Me.Items(Me.mScrl.Value + i)
                        If .Is他事業所 = True Then
                            sColor = PropIni.Get他事業所_背景色()
                            sColor2 = sColor
                        End If

                        If .Is予防 = True Then bColor = PropIni.Get介護予防_文字色()

                        If .エラー要因 <> en.請求_利用者JOB_定義.エラー_なし Then
                            sColor = Me.m選択不可色
                            sColor2 = sColor

                            If .エラー要因 = en.請求_利用者JOB_定義.エラー_実績データ_なし Then
                                bColor = Color.Green
                            ElseIf .エラー要因 <> en.請求_利用者JOB_定義.エラー_なし Then

                                bColor = Color.FromArgb(192, 0, 0)
                            End If
                        End If
                    End With
                End If

            End If

            ' Only column 1's text colour follows bColor, while every column's background follows
            ' sColor.
            If col1List(i).ForeColor <> bColor Then col1List(i).ForeColor = bColor
            If col1List(i).BackColor <> sColor Then col1List(i).BackColor = sColor
            If col2List(i).BackColor <> sColor Then col2List(i).BackColor = sColor
            If col3List(i).BackColor <> sColor Then col3List(i).BackColor = sColor
            If col4List(i).BackColor <> sColor Then col4List(i).BackColor = sColor

            ' Each band is a gradient from sColor2 to sColor, with a grey line drawn on its last
            ' pixel row as a separator.
            gグラフィック関係.draw四角形_グラデーション(g, StrLeft, htop, endRight, htop + rowHeight, sColor2, sColor)
            gグラフィック関係.draw直線(g, StrLeft, htop + rowHeight - 1, endRight, htop + rowHeight - 1, lColor, 1)

            htop += rowHeight
        Next i

    End Sub

    ''' <summary>
    ''' Scrolling re-binds which items the label rows show.
    ''' </summary>
    Private Sub mScrl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mScrl.ValueChanged
        refreshControl()
    End Sub

    ''' <summary>
    ''' Row n shows item Value + n, and rows past the end are hidden; with 15 items and Value 10,
    ''' rows 0 to 4 show items 10 to 14 and rows 5 to 11 are hidden.
    ''' </summary>
    Private Sub refreshControl()
        Dim Line As Integer
        Dim idx As Integer

        For Line = 0 To col1List.Length - 1
            idx = Me.mScrl.Value + Line

            If 0 <= idx AndAlso idx < Me.Items.Count Then
                col1List(Line).Visible = True
                col2List(Line).Visible = True
                col3List(Line).Visible = True
                col4List(Line).Visible = True

                ' The flag is up while the texts are set, so Event_ValueChanged ignores changes
                ' caused by binding.
                mIsDisableEvent = True

                col1List(Line).Text = Me.Items(idx).列1氏名
                col2List(Line).Text = Me.Items(idx).列2被保番号
                col3List(Line).Text = Me.Items(idx).列3サービス中止日付
                col4List(Line).Text = Me.Items(idx).列4サービス中止理由

                mIsDisableEvent = False

            Else
                col1List(Line).Visible = False
                col2List(Line).Visible = False
                col3List(Line).Visible = False
                col4List(Line).Visible = False
            End If

            ' The name label's tooltip is cleared on each re-bind so a message from the previous
            ' item does not stay on that row.
            Me.mToolTip.SetToolTip(col1List(Line), "")
        Next Line

        Me.mBase.Refresh()
    End Sub

    ''' <summary>
    ''' Counts selected rows whatever their error state; the result is 0 when Items is Nothing.
    ''' </summary>
    Public Sub count件数(ByRef o選択人数 As Integer)
        o選択人数 = 0

        If Items Is Nothing Then Exit Sub

        For Each ld As ObjListData In Items
            With ld
                If .Is選択行 = False Then
                Else
                    o選択人数 += 1
                End If
            End With
        Next ld
    End Sub

    Private Sub Event_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.mIsDisableEvent = True Then Exit Sub
        Dim ctl As Control = DirectCast(sender, Control)
        Dim idx As Integer = -1

        If TypeOf ctl Is CheckBox Then
        End If

        ' Mid from Length - 1 takes the last two characters of the name, so lbl氏名03 gives 3,
        ' meaning row slot 2, plus the scroll offset.
        idx = Me.mScrl.Value + ToInt(Mid(ctl.Name, ctl.Name.Length - 1), False) - 1
        If 0 <= idx And idx < Me.Items.Count Then
        Else
            Exit Sub
        End If

        RaiseEvent _MyValueChanged(Me, Me.Items(idx))
        Me.mContainer.Focus()
    End Sub

    Private Sub Event_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.Isクリック無視 = True Then Exit Sub


        Dim ctl As Control = TryCast(sender, Control)
        Dim idx As Integer = -1

        If ctl Is Nothing Then Exit Sub

        ' With Value 10, clicking lbl被保番号03 gives 3 - 1 + 10 = item 12.
        idx = ToInt(Mid(ctl.Name, ctl.Name.Length - 1), False) - 1 + Me.mScrl.Value
        If 0 <= idx AndAlso idx < Me.Items.Count Then

        Else
            Exit Sub
        End If


        Dim isCancel As Boolean = False

        RaiseEvent _MySelectedChanging(Me, Me.Items(idx), isCancel)

        If isCancel = True Then Exit Sub


        With Me.Items(idx)
            If .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                ' A second click restores the selection; only the base is repainted, since no text
                ' changes.
                .Is選択行 = Not (.Is選択行)
                Me.mBase.Refresh()

                RaiseEvent _MySelectedChanged(Me, Me.Items(idx))
            End If
        End With
    End Sub

    Private mOldX As Integer
    Private mOldY As Integer
    ''' <summary>
    ''' Attached only to the name column's labels.
    ''' </summary>
    Private Sub Event_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim ctl As Control = TryCast(sender, Control)
        Dim idx As Integer

        If ctl Is Nothing Then Exit Sub

        idx = ToInt(Mid(ctl.Name, ctl.Name.Length - 1), False) - 1 + Me.mScrl.Value

        If 0 <= idx AndAlso idx < Me.Items.Count Then


            ' Shown when the row has an error cause or a message; the Select replaces ErrMsg for
            ' the causes it lists, and for エラー_被保_なし it keeps any existing message.
            If Me.Items(idx).エラー要因 <> en.請求_利用者JOB_定義.エラー_なし _
                    OrElse "" <> Me.Items(idx).ErrMsg Then


                Select Case Me.Items(idx).エラー要因
                    Case en.請求_利用者JOB_定義.エラー_実績が暫定
                        Me.Items(idx).ErrMsg = "実績が「暫定」のままです"

                    Case en.請求_利用者JOB_定義.エラー_実績データ_なし
                        Me.Items(idx).ErrMsg = "実績が存在しません"

                    Case en.請求_利用者JOB_定義.エラー_終了理由_未設定
                        ' 中止したのに理由がない
                        Me.Items(idx).ErrMsg = "利用者情報で、中止日付が設定されているのに中止理由が設定されていません"

                    Case en.請求_利用者JOB_定義.エラー_実績が請求対象外
                        Me.Items(idx).ErrMsg = "実績が「請求対象外」のままです"

                    Case en.請求_利用者JOB_定義.エラー_被保_なし

                    Case en.請求_利用者JOB_定義.エラー_被保険者証_申請区分
                        Me.Items(idx).ErrMsg = "利用者の被保険者証の申請区分が「認定済み」ではありません"

                    Case en.請求_利用者JOB_定義.エラー_被保険者証_償還払い
                        Me.Items(idx).ErrMsg = "利用者の被保険者証が「償還払い」のため、請求できません"

                End Select

                ' The tooltip is shown again only when the cursor position differs from the last
                ' one, offset by one pixel and kept for 10 seconds.
                If mOldX <> e.X OrElse mOldY <> e.Y Then
                    mOldX = e.X
                    mOldY = e.Y
                    Me.mToolTip.Show(Me.Items(idx).ErrMsg, _
                                      CType(sender, Control), e.X + 1, e.Y + 1, 10000)
                End If
            End If
        End If


        ' Ends, like the other columns, by giving the container focus.
        Me.Event_その他のコントロール_MouseMove(sender, e)
    End Sub

    Private Sub Event_その他のコントロール_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        Me.mContainer.Focus()
    End Sub

    Private Sub Event_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Hides only the tooltip of the label being left.
        Me.mToolTip.Hide(CType(sender, Control))
    End Sub



    Private Sub mContainer_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mContainer.MouseWheel
        ' A wheel event outside the panel's bounds hands focus to the parent instead of scrolling.
        If e.X < 0 OrElse e.X > Me.mContainer.Width _
            OrElse e.Y < 0 OrElse e.Y > Me.mContainer.Height Then

            Me.mContainer.Parent.Focus()
            Exit Sub
        End If

        ' One notch (Delta 120) moves one row, and turning down (negative Delta) scrolls forward;
        ' Delta -240 adds 2 to Value.
        Dim v As Integer = CInt(e.Delta * 1 / 120.0) * -1 + Me.mScrl.Value
        If v < Me.mScrl.Minimum Then v = Me.mScrl.Minimum
        ' This keeps the last page full: with 30 items, Maximum 29 and LargeChange 12, v is capped
        ' at 18.
        If v + Me.mScrl.LargeChange > Me.mScrl.Maximum + 1 Then
            v = Me.mScrl.Maximum - Me.mScrl.LargeChange + 1
        End If

        Me.mScrl.Value = v

    End Sub

End Class
