' Shows a scrollable list of per-user billing rows using 16 reused row slots. Each slot has a name
' label, a number label, a panel of four radio buttons for the form-11 category and two
' checkboxes, and row backgrounds are painted on a picture box behind them. Callers fill the
' public Items list between BeginUpdate and EndUpdate; the scroll bar value is the index of the
' first item shown, and refreshControl copies that window of Items into the slot controls each
' time it changes. Clicks and check changes write back into the ObjListData rows, finding the row
' from the two-digit suffix of the control's name, and raise the selection and value events. The
' four class-wide "なし" switches and each row's error and office flags decide which option controls
' a row shows, and the same rules drive SelectAll and count件数.
Option Strict Off
Option Explicit On

Public Class cObj国保連請求_利用者一覧

    ''' <summary>
    ''' Raised after a click has toggled a row's selection and the backgrounds were repainted.
    ''' </summary>
    Public Event _MySelectedChanged(ByVal sender As cObj国保連請求_利用者一覧, ByVal changedData As ObjListData)
    ''' <summary>
    ''' Raised before a click toggles selection; a handler sets isCancel to True to keep the row as
    ''' it is. It is raised even for rows with an error, which are then left unchanged anyway.
    ''' </summary>
    Public Event _MySelectedChanging(ByVal sender As cObj国保連請求_利用者一覧, ByVal changedData As ObjListData, ByRef isCancel As Boolean)
    ''' <summary>
    ''' Raised after a user's radio button or checkbox change has been written into the row; changes
    ''' made while mIsDisableEvent is set do not raise it.
    ''' </summary>
    Public Event _MyValueChanged(ByVal sender As cObj国保連請求_利用者一覧, ByVal changedData As ObjListData)

    ''' <summary>
    ''' One user's row. Equals is not overridden here, so SelectData(ld) finds a row by reference.
    ''' </summary>
    Public Class ObjListData
        ' 行データオブジェクト
        Private mIs選択行 As Boolean
        '選択行
        Public Property Is選択行() As Boolean
            Get
                Return Me.mIs選択行
            End Get
            Set(ByVal value As Boolean)
                '選択可能なら true 
                If value Then
                    value = value
                End If
                Me.mIs選択行 = value
            End Set
        End Property
        Public Is他事業所 As Boolean
        Public Is少規模多機能で月途中で居宅支援事業者 As Boolean
        Public Is予防 As Boolean
        Public FK_利用者 As String
        Public 列1氏名 As String
        Public 列2被保番号 As String
        ''' <summary>
        ''' refreshControl checks the one radio button of the row's panel whose value matches: 新規,
        ''' 修正, 取消 or なし.
        ''' </summary>
        Public 列3様式11_区分 As en.請求_利用者JOB_様式11    '区分
        Public 列7様式7 As Boolean   'チェック
        Public 列8様式2_3 As Boolean 'チェック
        ''' <summary>
        ''' Any value other than エラー_なし blocks selection by click, SelectAll and SelectClear, hides
        ''' all three option columns and paints the row with the unselectable color.
        ''' </summary>
        Public エラー要因 As en.請求_利用者JOB_定義
        ''' <summary>
        ''' Event_MouseMove overwrites this from エラー要因 before showing the tooltip; a non-empty value
        ''' alone is enough to show a tooltip on an error-free row.
        ''' </summary>
        Public ErrMsg As String
        ''' <summary>
        ''' The three Is非表示 flags are written by refreshControl each time the row is on screen and
        ''' read by Event_Click, so for a row not yet scrolled into view they keep their earlier
        ''' values.
        ''' </summary>
        Public Is非表示_給付 As Boolean
        Public Is非表示_計画 As Boolean
        Public Is非表示_提供 As Boolean
        Public Property _他事業所スケジュールのみのため提供費なし As Boolean
        Public Property _ターミナルケアのみのため給付管理なし As Boolean
        Public 非表示_保険者番号 As String
    End Class

    ''' <summary>
    ''' The controls passed in are the designer-placed first row and become slot 0; initControls
    ''' clones slots 1 to 15 from them. With 16 rows of 20 pixels the container is 320 high, and the
    ''' picture box and scroll bar 327.
    ''' </summary>
    Public Sub New(ByVal panelBase As Panel, ByVal picBase As PictureBox, ByVal scrlBase As VScrollBar, ByVal tooltip As ToolTip, _
                   ByVal 列1コントロール As Label, _
                   ByVal 列2コントロール As Label, _
                   ByVal 列3_6コンテナ As Panel, _
                   ByVal 列3コントロール As RadioButton, _
                   ByVal 列4コントロール As RadioButton, _
                   ByVal 列5コントロール As RadioButton, _
                   ByVal 列6コントロール As RadioButton, _
                   ByVal 列7コントロール As CheckBox, _
                   ByVal 列8コントロール As CheckBox _
                  )
        Me.Items = New List(Of ObjListData)
        '--pc----pc----pc----pc---
        '--- myBase -> mContainer
        '--p1----p1----p1----p1---
        Me.mContainer = panelBase : Me.mContainer.Visible = False
        Me.mToolTip = tooltip
        '行高計算
        Dim cnt100Height As Integer = 0
        Me.mContainer.Height = (Me.m行の高さ * Me.m行数) + cnt100Height
        '--p2----p2----p2----p2---
        '--- mDrawLines -> mBase
        '--p2----p2----p2----p2---
        Me.mBase = picBase
        Me.mBase.Height = 7 + Me.mContainer.Height - cnt100Height
        Me.mScrl = scrlBase
        Me.mScrl.Height = Me.mBase.Height
        Me.m選択色 = PropIni.Get請求_選択色()
        Me.m選択不可色 = PropIni.Get請求_選択不可色()

        '--- mControles ---
        Dim linCnt As Integer = Me.m行数 - 1
        ' An upper bound of 15 gives 16 slots per column, one per visible row.
        ReDim Me.col1List(linCnt)
        ReDim Me.col2List(linCnt)
        ReDim Me.col3_6List(linCnt)
        ReDim Me.col3List(linCnt)
        ReDim Me.col4List(linCnt)
        ReDim Me.col5List(linCnt)
        ReDim Me.col6List(linCnt)
        ReDim Me.col7List(linCnt)
        ReDim Me.col8List(linCnt)
        列2コントロール.Width = 80
        '--1----1----1----1----1----1----1----1----1----1----1---
        列1コントロール.Top = 3
        ' Slot 0 keeps its designer name, while the handlers take the row from the last two
        ' characters of the name, so a template's name must end in "01" for slot 0 to map to the
        ' first visible item.
        Me.col1List(0) = 列1コントロール : 列1コントロール.Text = ""

        列2コントロール.Top = 列1コントロール.Top
        Me.col2List(0) = 列2コントロール : 列2コントロール.Text = ""

        列3_6コンテナ.Top = 列1コントロール.Top - 2 'タイトル内での表示調整
        Me.col3_6List(0) = 列3_6コンテナ
        列3コントロール.Top = 列1コントロール.Top
        Me.col3List(0) = 列3コントロール : 列3コントロール.Checked = False

        列4コントロール.Top = 列1コントロール.Top
        Me.col4List(0) = 列4コントロール : 列4コントロール.Checked = False

        列5コントロール.Top = 列1コントロール.Top
        Me.col5List(0) = 列5コントロール : 列5コントロール.Checked = False

        列6コントロール.Top = 列1コントロール.Top
        Me.col6List(0) = 列6コントロール : 列6コントロール.Checked = False

        列7コントロール.Top = 列1コントロール.Top
        Me.col7List(0) = 列7コントロール : 列7コントロール.Checked = False

        列8コントロール.Top = 列1コントロール.Top
        Me.col8List(0) = 列8コントロール : 列8コントロール.Checked = False

        Me.initControls()

    End Sub

    ''' <summary>
    ''' Builds slots 1 to 15 of every column from the slot-0 template, each placed one row height
    ''' below the previous one, and wires the mouse and change handlers. Radio buttons are the
    ''' exception: they all sit at the top of their own row panel instead of stacking.
    ''' </summary>
    Private Sub initControls()
        Dim Upper As Control = Nothing
        Dim pitch As Integer = Me.m行の高さ
        Dim rowCnt As Integer

        '/**************************氏名*********************************/
        AddHandler Me.mBase.MouseMove, AddressOf Me.Event_その他のコントロール_MouseMove
        For rowCnt = 0 To Me.col1List.Length - 1
            If 0 = rowCnt Then
                Upper = Me.col1List(0)
            Else
                Me.col1List(rowCnt) = New Label
                ' For slot 1 this gives "lbl氏名02" at the template's Top plus 20; the suffix is
                ' slot + 1 so the handlers can map it back.
                Upper = createControls(Me.col1List(rowCnt), False, "lbl氏名" & String.Format("{0:00}", rowCnt + 1), Upper.Left, Upper.Top + pitch + 0, Upper.Width, Upper.Height)
            End If
            ' Only the name labels show error tooltips and hide them again on leaving.
            AddHandler Me.col1List(rowCnt).MouseMove, AddressOf Me.Event_MouseMove
            AddHandler Me.col1List(rowCnt).MouseLeave, AddressOf Me.Event_MouseLeave
            AddHandler Me.col1List(rowCnt).Click, AddressOf Me.Event_Click
        Next
        '/**************************氏名*********************************/
        '/*********************保険者番号、被保番号*********************/
        For rowCnt = 0 To Me.col2List.Length - 1
            If 0 = rowCnt Then
                Upper = Me.col2List(0)
            Else
                Me.col2List(rowCnt) = New Label
                Upper = Me.createControls(Me.col2List(rowCnt), False, "lbl被保番号" & String.Format("{0:00}", rowCnt + 1), Upper.Left, Upper.Top + pitch + 0, Upper.Width, Upper.Height)
            End If
            AddHandler Me.col2List(rowCnt).Click, AddressOf Me.Event_Click
            AddHandler Me.col2List(rowCnt).MouseMove, AddressOf Me.Event_その他のコントロール_MouseMove
        Next
        '/*********************保険者番号、被保番号*********************/
        '/*************************給付管理*****************************/
        For rowCnt = 0 To Me.col3_6List.Length - 1
            If 0 = rowCnt Then
                Upper = Me.col3_6List(rowCnt)
            Else
                Me.col3_6List(rowCnt) = New Panel
                Upper = Me.createControls(Me.col3_6List(rowCnt), False, "col3_6Line" & String.Format("{0:00}", rowCnt + 1), Upper.Left, Upper.Top + pitch + 0, Upper.Width, Upper.Height)
            End If
            Upper.Text = Me.col3_6List(0).Text
            AddHandler Me.col3_6List(rowCnt).MouseMove, AddressOf Me.Event_その他のコントロール_MouseMove
        Next

        Me.col3List(0).Top = 0
        For rowCnt = 0 To Me.col3List.Length - 1
            If 0 = rowCnt Then
                Upper = Me.col3List(rowCnt)
            Else
                Me.col3List(rowCnt) = New RadioButton
                ' Passing True keeps the radio button out of mContainer; it is added to its row's
                ' panel instead, so each row's four radio buttons form their own mutually
                ' exclusive group.
                Upper = Me.createControls(Me.col3List(rowCnt), True, "radio新規" & String.Format("{0:00}", rowCnt + 1), Upper.Left, Me.col3List(0).Top, Upper.Width, Upper.Height)
            End If
            AddHandler Me.col3List(rowCnt).CheckedChanged, AddressOf Me.Event_ValueChanged
            Upper.Text = Me.col3List(0).Text
            ' Top is relative to the row panel, so every radio button shares the template's Top of
            ' 0 set above.
            Upper.Top = Me.col3List(0).Top
            Me.col3_6List(rowCnt).Controls.Add(Upper)
        Next

        For rowCnt = 0 To Me.col4List.Length - 1
            If 0 = rowCnt Then
                Upper = Me.col4List(rowCnt)
            Else
                Me.col4List(rowCnt) = New RadioButton
                Upper = Me.createControls(Me.col4List(rowCnt), True, "radio修正" & String.Format("{0:00}", rowCnt + 1), Upper.Left, Me.col3List(0).Top, Upper.Width, Upper.Height)
            End If
            AddHandler Me.col4List(rowCnt).CheckedChanged, AddressOf Me.Event_ValueChanged
            Upper.Text = Me.col4List(0).Text
            Upper.Top = Me.col3List(0).Top
            Me.col3_6List(rowCnt).Controls.Add(Upper)
        Next

        For rowCnt = 0 To Me.col5List.Length - 1
            If 0 = rowCnt Then
                Upper = Me.col5List(rowCnt)
            Else
                Me.col5List(rowCnt) = New RadioButton
                Upper = Me.createControls(Me.col5List(rowCnt), True, "radio取消" & String.Format("{0:00}", rowCnt + 1), Upper.Left, Me.col3List(0).Top, Upper.Width, Upper.Height)
            End If
            AddHandler Me.col5List(rowCnt).CheckedChanged, AddressOf Me.Event_ValueChanged
            Upper.Text = Me.col5List(0).Text
            Upper.Top = Me.col3List(0).Top
            Me.col3_6List(rowCnt).Controls.Add(Upper)
        Next

        For rowCnt = 0 To Me.col6List.Length - 1
            If 0 = rowCnt Then
                Upper = Me.col6List(rowCnt)
            Else
                Me.col6List(rowCnt) = New RadioButton
                Upper = Me.createControls(Me.col6List(rowCnt), True, "radioなし" & String.Format("{0:00}", rowCnt + 1), Upper.Left, Me.col3List(0).Top, Upper.Width, Upper.Height)
            End If
            AddHandler Me.col6List(rowCnt).CheckedChanged, AddressOf Me.Event_ValueChanged
            Upper.Text = Me.col6List(0).Text
            Upper.Top = Me.col3List(0).Top
            Me.col3_6List(rowCnt).Controls.Add(Upper)
        Next
        '/*************************給付管理*****************************/

        '/*************************計画費*****************************/
        For rowCnt = 0 To Me.col7List.Length - 1
            If 0 = rowCnt Then
                Upper = Me.col7List(rowCnt)
            Else
                Me.col7List(rowCnt) = New CheckBox
                ' Checkboxes go straight into mContainer and stack down the rows like the labels.
                Upper = Me.createControls(Me.col7List(rowCnt), False, "chk計画費" & String.Format("{0:00}", rowCnt + 1), Upper.Left, Upper.Top + pitch + 0, Upper.Width, Upper.Height)
            End If
            AddHandler Me.col7List(rowCnt).CheckedChanged, AddressOf Me.Event_ValueChanged
            Upper.Text = Me.col7List(0).Text
        Next
        '/*************************計画費*****************************/

        '/****************************提供費**************************/
        For rowCnt = 0 To Me.col8List.Length - 1
            If 0 = rowCnt Then
                Upper = Me.col8List(rowCnt)
            Else
                Me.col8List(rowCnt) = New CheckBox
                Upper = Me.createControls(Me.col8List(rowCnt), False, "chk提供費" & String.Format("{0:00}", rowCnt + 1), Upper.Left, Upper.Top + pitch + 0, Upper.Width, Upper.Height)
            End If
            AddHandler Me.col8List(rowCnt).CheckedChanged, AddressOf Me.Event_ValueChanged
            Upper.Text = Me.col8List(0).Text
        Next
        '/****************************提供費**************************/
    End Sub

    ''' <summary>
    ''' Adds ctl to mContainer unless isNoAddContainer is True, sets its name, bounds and black
    ''' text, brings it to the front so it sits above the painted background, and returns the same
    ''' control.
    ''' </summary>
    Private Function createControls(ByVal ctl As Control, ByVal isNoAddContainer As Boolean, ByVal name As String, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer) As Control
        Dim ret As Control = ctl
        If Not isNoAddContainer Then Me.mContainer.Controls.Add(ctl)
        ret.Name = name
        ret.Left = left
        ret.Top = top
        ret.Width = width
        ret.Height = height
        ret.ForeColor = Color.Black
        ret.BringToFront()
        ret = Nothing
        Return ctl
    End Function

    ''' <summary>
    ''' Only empties Items; the slots keep showing old text until EndUpdate refreshes them.
    ''' </summary>
    Public Sub BeginUpdate()
        Me.Items.Clear()
    End Sub

    'データの一括更新からの解放
    Public Sub EndUpdate()
        ' Resets the scroll range for the new Items. For 40 items Maximum is 39 and LargeChange
        ' 16, so the scroll bar can reach Value 24, showing items 24 to 39; with no items Maximum
        ' stays 0.
        With Me.mScrl
            .Minimum = 0
            .Value = 0
            .Maximum = Math.Max(.Minimum, Me.Items.Count - 1)
            .SmallChange = 1
            .LargeChange = Me.m行数
        End With
        Me.refreshControl()
        Me.mContainer.Visible = True
    End Sub

    ''' <summary>
    ''' Blanks the displayed fields of every row while keeping the rows themselves, their error and
    ''' office flags and their count.
    ''' </summary>
    Public Sub ClearLines()
        For Each ld In Me.Items
            With ld
                .Is選択行 = False
                .列1氏名 = ""
                .列2被保番号 = ""
                .列3様式11_区分 = en.請求_利用者JOB_様式11.なし
                .列7様式7 = False
                .列8様式2_3 = False
            End With
        Next
        Me.refreshControl()
    End Sub
    Public Sub SelectAll()
        For Each ld In Me.Items
            With ld
                ' Only error-free rows are selected. Options are set only for columns shown, going
                ' by the same display rules that refreshControl applies.
                If .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                    .Is選択行 = True
                    If Me.is給付管理_ラジオボタン表示(ld) Then
                        .列3様式11_区分 = en.請求_利用者JOB_様式11.新規
                    End If
                    If Me.is計画費_ラジオボタン表示(ld) Then
                        .列7様式7 = True
                    End If
                    If Me.is提供費_ラジオボタン表示(ld) Then
                        .列8様式2_3 = True
                    End If
                End If
            End With
        Next
        ' A full refresh, not just a repaint, so radio buttons and checkboxes follow the changed
        ' fields.
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Rows with an error keep their fields; error-free rows lose their selection and all three
    ''' options.
    ''' </summary>
    Public Sub SelectClear()
        For Each ld In Me.Items
            With ld
                If .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                    .Is選択行 = False
                    .列3様式11_区分 = en.請求_利用者JOB_様式11.なし
                    .列7様式7 = False
                    .列8様式2_3 = False
                End If
            End With
        Next
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Marks only the first row that is the same object as ld, leaves other selections as they are,
    ''' and refreshes even when nothing matched.
    ''' </summary>
    Public Sub SelectData(ByVal ld As ObjListData)
        For Each d In Me.Items
            If d.Equals(ld) Then
                d.Is選択行 = True
                Exit For
            End If
        Next
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' An index outside Items is ignored, but the list is still refreshed.
    ''' </summary>
    Public Sub SelectData(ByVal lineIndex As Integer)
        If 0 <= lineIndex AndAlso lineIndex < Me.Items.Count Then
            Me.Items.Item(lineIndex).Is選択行 = True
        End If
        Me.Refresh()
    End Sub
    Public Sub Refresh()
        Me.refreshControl()
    End Sub

    ''' <summary>
    ''' Paints one band per slot behind the row controls and sets the controls' back colors to
    ''' match, so a row reads as one strip. Selection wins over everything; otherwise an error color
    ''' overrides the other-office color, and the text color marks 予防 rows and the kind of error.
    ''' </summary>
    Private Sub mBase_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles mBase.Paint

        Dim g As Graphics = e.Graphics
        Dim LEFT As Integer = 0
        Dim TOP As Integer = 0
        Dim RIGHT, BOTTOM As Integer
        Dim linCnt As Integer

        Dim colorB_上, colorB_下, colorF, colorV As Color

        RIGHT = Me.mBase.Width
        BOTTOM = Me.mBase.Height
        linCnt = Me.m行数

        RIGHT = LEFT + RIGHT
        BOTTOM = TOP + BOTTOM

        colorB_上 = m背景色
        colorF = Color.Black
        colorB_下 = Color.FromArgb(&HF0, &HFA, &HFF)
        colorV = Color.FromArgb(&H80, &H80, &H80)

        ' The whole picture box is filled first, so space below the last row keeps the base
        ' background.
        Call fc.gグラフィック関係.draw四角形_塗りつぶし(g, LEFT, TOP, RIGHT, BOTTOM, colorB_上, colorB_上, 1)
        TOP = 0
        BOTTOM = Me.m行の高さ
        For i As Integer = 0 To linCnt - 1
            colorF = Color.Black
            colorB_上 = m背景色
            colorB_下 = Color.FromArgb(&HF0, &HFA, &HFF)
            ' Slot i shows item mScrl.Value + i. A selected row uses one flat selection color for
            ' both ends of its band.
            If i < Me.Items.Count AndAlso Me.Items(Me.mScrl.Value + i).Is選択行 Then
                '選択行
                colorB_上 = Me.m選択色
                colorB_下 = colorB_上
                If Me.Items(Me.mScrl.Value + i).Is予防 Then colorF = Color.FromArgb(118, 118, 250)
            Else
                If i < Me.Items.Count Then
                    Dim obj As ObjListData = Me.Items(Me.mScrl.Value + i)
                    If obj.Is他事業所 Then
                        colorB_上 = PropIni.Get他事業所_背景色()
                        colorB_下 = colorB_上
                    End If
                    If obj.Is予防 Then colorF = PropIni.Get介護予防_文字色()
                    ' Checked after the other-office color, so an error row always gets the
                    ' unselectable background; a missing-results error gets green text, any other
                    ' error a second fixed text color.
                    If obj.エラー要因 <> en.請求_利用者JOB_定義.エラー_なし Then
                        colorB_上 = Me.m選択不可色
                        colorB_下 = colorB_上
                        If obj.エラー要因 = en.請求_利用者JOB_定義.エラー_実績データ_なし Then
                            colorF = Color.Green
                        ElseIf obj.エラー要因 <> en.請求_利用者JOB_定義.エラー_なし Then
                            colorF = Color.FromArgb(&HC0, 0, 0)
                        End If
                    End If
                    obj = Nothing
                End If
            End If
            ' Each property is set only when it differs, so unchanged slots cause no extra
            ' property changes during painting.
            If Me.col1List(i).ForeColor <> colorF Then Me.col1List(i).ForeColor = colorF
            If Me.col1List(i).BackColor <> colorB_上 Then Me.col1List(i).BackColor = colorB_上
            If Me.col2List(i).BackColor <> colorB_上 Then Me.col2List(i).BackColor = colorB_上
            If Me.col3_6List(i).BackColor <> colorB_上 Then Me.col3_6List(i).BackColor = colorB_上
            If Me.col3List(i).BackColor <> colorB_上 Then Me.col3List(i).BackColor = colorB_上
            If Me.col4List(i).BackColor <> colorB_上 Then Me.col4List(i).BackColor = colorB_上
            If Me.col5List(i).BackColor <> colorB_上 Then Me.col5List(i).BackColor = colorB_上
            If Me.col6List(i).BackColor <> colorB_上 Then Me.col6List(i).BackColor = colorB_上
            If Me.col7List(i).BackColor <> colorB_上 Then Me.col7List(i).BackColor = colorB_上
            If Me.col8List(i).BackColor <> colorB_上 Then Me.col8List(i).BackColor = colorB_上

            ' Row i's band runs from 20 × i to 20 × i + 20 and gets a separator line on its last
            ' pixel, 20 × i + 19.
            Call fc.gグラフィック関係.draw四角形_グラデーション(g, LEFT, TOP, RIGHT, TOP + BOTTOM, colorB_下, colorB_上)
            Call fc.gグラフィック関係.draw直線(g, LEFT, TOP + BOTTOM - 1, RIGHT, TOP + BOTTOM - 1, colorV, 1)
            TOP = TOP + BOTTOM
        Next

    End Sub

    ''' <summary>
    ''' Scrolling changes which items the 16 slots show, so refreshControl reloads them.
    ''' </summary>
    Private Sub mScrl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mScrl.ValueChanged
        Me.refreshControl()
    End Sub

    ''' <summary>
    ''' A new value outside -1 to Items.Count - 1 is not stored, but the picture box is still
    ''' repainted whenever the value differs from the current one.
    ''' </summary>
    Public Property ListIndex() As Integer
        Get
            Return Me.mListIndex
        End Get
        Set(ByVal Value As Integer)
            If Me.mListIndex <> Value Then
                If -1 <= Value AndAlso Value < Me.Items.Count Then
                    Me.mListIndex = Value
                End If
                Me.mBase.Refresh()
            End If
        End Set
    End Property

    ''' <summary>
    ''' These switches hide a column for every row; their setters do not refresh, so call Refresh
    ''' after changing them.
    ''' </summary>
    Public Property Is提供費なし() As Boolean
        Get
            Return Me.mIs提供費なし
        End Get
        Set(ByVal Value As Boolean)
            Me.mIs提供費なし = Value
        End Set
    End Property

    Public Property Is給付管理なし() As Boolean
        Get
            Return Me.mIs給付管理なし
        End Get
        Set(ByVal Value As Boolean)
            Me.mIs給付管理なし = Value
        End Set
    End Property

    Public Property Is計画費なし() As Boolean
        Get
            Return Me.mIs計画費なし
        End Get
        Set(ByVal Value As Boolean)
            Me.mIs計画費なし = Value
        End Set
    End Property

    ''' <summary>
    ''' When True, 予防 rows lose both the 給付管理 panel and the 計画費 checkbox, while their 提供費 checkbox
    ''' stays.
    ''' </summary>
    Public Property Is予防の給付管理と計画費なし() As Boolean
        Get
            Return Me.mIs予防の給付管理と計画費なし
        End Get
        Set(ByVal Value As Boolean)
            Me.mIs予防の給付管理と計画費なし = Value
        End Set
    End Property
    Private mIs提供費なし As Boolean
    Private mIs給付管理なし As Boolean
    Private mIs計画費なし As Boolean
    Private mIs予防の給付管理と計画費なし As Boolean

    ''' <summary>
    ''' WithEvents lets the Paint, ValueChanged and MouseWheel handlers below attach through
    ''' Handles.
    ''' </summary>
    Private WithEvents mContainer As Panel
    Private WithEvents mBase As PictureBox
    Private WithEvents mScrl As VScrollBar
    Private mToolTip As ToolTip
    Private col1List() As Label
    Private col2List() As Label
    Private col3_6List() As Panel
    Private col3List() As RadioButton
    Private col4List() As RadioButton
    Private col5List() As RadioButton
    Private col6List() As RadioButton
    Private col7List() As CheckBox
    Private col8List() As CheckBox
    ''' <summary>
    ''' Row count and row height size the constructor's controls and the paint bands; the slot
    ''' arrays are built once from m行数.
    ''' </summary>
    Private m行数 As Integer = 16
    Private m行の高さ As Integer = 20
    Private m背景色 As Color = Color.FromArgb(&HF9, &HFD, &HFF)
    Private m選択色 As Color
    Private m選択不可色 As Color

    ''' <summary>
    ''' Public so callers fill it directly; changing it outside BeginUpdate and EndUpdate leaves the
    ''' scroll range as it was.
    ''' </summary>
    Public Items As List(Of ObjListData)
    ''' <summary>
    ''' When True, Event_Click ignores clicks entirely and raises no selection events.
    ''' </summary>
    Public Isクリック無視 As Boolean
    Private mListIndex As Integer = -1

#Disable Warning BC42105 ' 関数はすべてのコード パスですべてのパスを返されるとは限りません
    ''' <summary>
    ''' The 給付管理 panel is shown only for an error-free row with Is少規模多機能で月途中で居宅支援事業者 False that is
    ''' not another office's, not terminal-care-only, and not excluded by Is給付管理なし or by the 予防
    ''' switch.
    ''' </summary>
    Private Function is給付管理_ラジオボタン表示(ByVal obj As ObjListData) As Boolean
        If obj.Is少規模多機能で月途中で居宅支援事業者 Then Return False
        Return (Not obj._ターミナルケアのみのため給付管理なし AndAlso Not Me.Is給付管理なし AndAlso Not (obj.Is予防 AndAlso Me.Is予防の給付管理と計画費なし) AndAlso Not obj.Is他事業所 AndAlso obj.エラー要因 = en.請求_利用者JOB_定義.エラー_なし)

    End Function

    ''' <summary>
    ''' Same rules as the 給付管理 panel, except that the 少規模多機能 flag does not matter and Is計画費なし is the
    ''' class-wide switch.
    ''' </summary>
    Private Function is計画費_ラジオボタン表示(ByVal obj As ObjListData) As Boolean
        Return (Not obj._ターミナルケアのみのため給付管理なし AndAlso Not Me.Is計画費なし AndAlso Not (obj.Is予防 AndAlso Me.Is予防の給付管理と計画費なし) AndAlso Not obj.Is他事業所 AndAlso obj.エラー要因 = en.請求_利用者JOB_定義.エラー_なし)

    End Function

    ''' <summary>
    ''' Only the row's own no-service flag, Is提供費なし and the error decide; 予防 and other-office rows
    ''' still show this checkbox. Example: a 予防 row with Is予防の給付管理と計画費なし True and no error shows
    ''' only the 提供費 checkbox.
    ''' </summary>
    Private Function is提供費_ラジオボタン表示(ByVal obj As ObjListData) As Boolean
        Return (Not obj._他事業所スケジュールのみのため提供費なし AndAlso Not Me.Is提供費なし AndAlso obj.エラー要因 = en.請求_利用者JOB_定義.エラー_なし)

    End Function
#Enable Warning BC42105 ' 関数はすべてのコード パスですべてのパスを返されるとは限りません

    ''' <summary>
    ''' Set while the class itself changes Checked values, so Event_ValueChanged ignores the
    ''' CheckedChanged events this causes instead of writing them back or raising _MyValueChanged.
    ''' </summary>
    Private mIsDisableEvent As Boolean
    ''' <summary>
    ''' For each slot, loads item mScrl.Value + slot, or hides the slot when no item is there, then
    ''' repaints the backgrounds. Visibility is decided before the checked states are copied in.
    ''' </summary>
    Private Sub refreshControl()
        Dim dataIndex As Integer

        For ctlIndex As Integer = 0 To Me.col1List.Length - 1
            dataIndex = Me.mScrl.Value + ctlIndex
            If dataIndex >= 0 AndAlso dataIndex < Me.Items.Count Then
                Me.col1List(ctlIndex).Visible = True
                Me.col2List(ctlIndex).Visible = True

                Me.col3_6List(ctlIndex).Visible = Me.is給付管理_ラジオボタン表示(Me.Items.Item(dataIndex))
                ' Stored so Event_Click knows which defaults to apply without recomputing the
                ' rules.
                Me.Items.Item(dataIndex).Is非表示_給付 = Not Me.col3_6List(ctlIndex).Visible
                ' The four radio buttons stay visible; the panel's visibility hides or shows them
                ' together.
                Me.col3List(ctlIndex).Visible = True
                Me.col4List(ctlIndex).Visible = True
                Me.col5List(ctlIndex).Visible = True
                Me.col6List(ctlIndex).Visible = True

                Me.col7List(ctlIndex).Visible = Me.is計画費_ラジオボタン表示(Me.Items.Item(dataIndex))
                Me.Items.Item(dataIndex).Is非表示_計画 = Not Me.col7List(ctlIndex).Visible

                Me.col8List(ctlIndex).Visible = Me.is提供費_ラジオボタン表示(Me.Items.Item(dataIndex))
                Me.Items.Item(dataIndex).Is非表示_提供 = Not Me.col8List(ctlIndex).Visible

                ' Checking one radio button unchecks the others in its panel, and each of these
                ' changes would otherwise be written back into the row, so handlers are suppressed
                ' here.
                Me.mIsDisableEvent = True
                Me.col3List(ctlIndex).Checked = (Me.Items(dataIndex).列3様式11_区分 = en.請求_利用者JOB_様式11.新規)
                Me.col4List(ctlIndex).Checked = (Me.Items(dataIndex).列3様式11_区分 = en.請求_利用者JOB_様式11.修正)
                Me.col5List(ctlIndex).Checked = (Me.Items(dataIndex).列3様式11_区分 = en.請求_利用者JOB_様式11.取消)
                Me.col6List(ctlIndex).Checked = (Me.Items(dataIndex).列3様式11_区分 = en.請求_利用者JOB_様式11.なし)
                Me.col7List(ctlIndex).Checked = Me.Items(dataIndex).列7様式7
                Me.col8List(ctlIndex).Checked = Me.Items(dataIndex).列8様式2_3

                Me.col1List(ctlIndex).Text = Me.Items(dataIndex).列1氏名
                Me.col2List(ctlIndex).Text = Me.Items(dataIndex).列2被保番号
                Me.mIsDisableEvent = False
            Else
                Me.col1List(ctlIndex).Visible = False
                Me.col2List(ctlIndex).Visible = False

                ' Hiding the panel hides its radio buttons too.
                Me.col3_6List(ctlIndex).Visible = False

                Me.col7List(ctlIndex).Visible = False

                Me.col8List(ctlIndex).Visible = False
            End If
            ' Clears any tooltip text set on the name label; error tooltips are shown by
            ' Event_MouseMove instead.
            Me.mToolTip.SetToolTip(Me.col1List(ctlIndex), "")
        Next
        Me.mBase.Refresh()
    End Sub

    ''' <summary>
    ''' Counts selected rows and, among them, the options that are both set and currently shown.
    ''' Example: a selected row with 列7様式7 True adds 1 to o計画件数 only while is計画費_ラジオボタン表示 is True,
    ''' so turning on Is計画費なし drops it from the count though the field stays True.
    ''' </summary>
    Public Sub count件数(ByRef o選択人数 As Integer, ByRef o管理件数 As Integer, ByRef o計画件数 As Integer, ByRef o提供件数 As Integer)
        Dim tmpColData As ObjListData

        o選択人数 = 0
        o管理件数 = 0
        o計画件数 = 0
        o提供件数 = 0

        If Me.Items Is Nothing Then Return
        For Each tmpColData In Me.Items
            With tmpColData
                If Not .Is選択行 Then Continue For

                o選択人数 = o選択人数 + 1
                '○給付管理
                If Me.is給付管理_ラジオボタン表示(tmpColData) Then
                    If .列3様式11_区分 <> en.請求_利用者JOB_様式11.なし Then o管理件数 = o管理件数 + 1

                End If
                '○計画費
                If Me.is計画費_ラジオボタン表示(tmpColData) Then
                    If .列7様式7 Then o計画件数 = o計画件数 + 1
                End If
                '○提供費
                If Me.is提供費_ラジオボタン表示(tmpColData) Then
                    If .列8様式2_3 Then o提供件数 = o提供件数 + 1
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' Writes a user's checkbox or radio button change into the row found from the control's name
    ''' suffix, then raises _MyValueChanged.
    ''' </summary>
    Private Sub Event_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.mIsDisableEvent Then Return

        Dim ctl As Control = sender
        ' Example: "chk計画費03" with the scroll bar at 10 gives row 10 + 3 - 1 = 12.
        Dim ctlNum As Integer = Me.mScrl.Value + fc.ToInt(Mid(ctl.Name, ctl.Name.Length - 1), False) - 1
        If 0 <= ctlNum And ctlNum < Me.Items.Count Then
        Else
            Return
        End If

        If TypeOf sender Is CheckBox Then
            With TryCast(sender, CheckBox)
                Dim name As String = LCase(.Name)
                Dim bCheck As Boolean = .Checked
                ' The name tells the two checkbox columns apart: 計画費 goes to 列7様式7, anything else
                ' to 列8様式2_3.
                If InStr(name, "計画費") > 0 Then
                    Me.Items(ctlNum).列7様式7 = bCheck
                Else
                    Me.Items(ctlNum).列8様式2_3 = bCheck
                End If
            End With
        ElseIf TypeOf sender Is RadioButton Then
            With TryCast(sender, RadioButton)
                ' Both the radio button losing its check and the one gaining it fire; only the one
                ' now checked updates the row.
                If Not .Checked Then Return
                Dim name As String = LCase(.Name)
                Dim 予防計画にも設定 As Boolean = .Checked
                Dim 設定あり As Boolean = False
                Dim 計画費設定有 As Boolean = False
                ' Choosing 新規 also turns 計画費 on; 修正, 取消 and なし turn it off.
                If InStr(name, "新規") > 0 AndAlso 予防計画にも設定 Then
                    Me.Items(ctlNum).列3様式11_区分 = en.請求_利用者JOB_様式11.新規
                    設定あり = True : 計画費設定有 = True
                ElseIf InStr(name, "修正") > 0 AndAlso 予防計画にも設定 Then
                    Me.Items(ctlNum).列3様式11_区分 = en.請求_利用者JOB_様式11.修正
                    設定あり = True
                ElseIf InStr(name, "取消") > 0 AndAlso 予防計画にも設定 Then
                    Me.Items(ctlNum).列3様式11_区分 = en.請求_利用者JOB_様式11.取消
                    設定あり = True
                Else
                    Me.Items(ctlNum).列3様式11_区分 = en.請求_利用者JOB_様式11.なし
                    設定あり = True
                End If
                If 設定あり Then
                    Me.mIsDisableEvent = True
                    ' The radio button's parent is the row panel, so its grandparent holds that
                    ' row's 計画費 checkbox, found by the same two-digit suffix. Events are
                    ' suppressed so the checkbox's own handler doesn't run; 列7様式7 is set here even
                    ' when the checkbox is hidden.
                    For Each c As Control In ctl.Parent.Parent.Controls
                        If 0 < InStr(c.Name, "計画費" & Mid(ctl.Name, Len(ctl.Name) - 1)) Then
                            CType(c, CheckBox).Checked = 計画費設定有
                            Me.Items(ctlNum).列7様式7 = 計画費設定有
                            Exit For
                        End If
                    Next
                    Me.mIsDisableEvent = False
                End If
            End With
        End If

        RaiseEvent _MyValueChanged(Me, Me.Items(ctlNum))
        ' Focus returns to the container, which keeps wheel scrolling working after a click on a
        ' control.
        Me.mContainer.Focus()
    End Sub

    ''' <summary>
    ''' Toggles the selection of a name or number label's row unless clicks are ignored, the change
    ''' is cancelled or the row has an error. Selecting also fills the defaults for each shown
    ''' column: 新規, 計画費 and 提供費. Deselecting leaves the options as they are.
    ''' </summary>
    Private Sub Event_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.Isクリック無視 Then Return
        Dim ctl As Control = TryCast(sender, Control)
        If ctl Is Nothing Then Return
        Dim ctlNum As Integer = fc.ToInt(Mid(ctl.Name, ctl.Name.Length - 1), False) - 1 + Me.mScrl.Value
        If 0 <= ctlNum AndAlso ctlNum < Me.Items.Count Then
            Dim isCan As Boolean = False
            RaiseEvent _MySelectedChanging(Me, Me.Items(ctlNum), isCan)
            If isCan Then Return
            With Me.Items(ctlNum)
                ' Error rows never change selection, even though _MySelectedChanging has already
                ' been raised for them.
                If .エラー要因 <> en.請求_利用者JOB_定義.エラー_なし Then Return
                .Is選択行 = Not .Is選択行
                ' Other-office rows never keep 計画費, whether they are being selected or deselected.
                If .Is他事業所 Then
                    .列7様式7 = False
                End If
                If .Is選択行 Then
                    ' The previous suppression state is restored afterwards rather than set to
                    ' False, so an outer suppression stays in effect.
                    Dim m As Boolean = Me.mIsDisableEvent
                    Me.mIsDisableEvent = True
                    If Not .Is非表示_給付 Then
                        .列3様式11_区分 = en.請求_利用者JOB_様式11.新規
                        ' ctlNum minus the scroll value gives the slot on screen holding this row.
                        Me.col3List(ctlNum - Me.mScrl.Value).Checked = True
                    End If
                    If Not .Is非表示_計画 AndAlso Not .Is他事業所 Then
                        .列7様式7 = True
                        Me.col7List(ctlNum - Me.mScrl.Value).Checked = True
                    End If
                    If Not .Is非表示_提供 Then
                        .列8様式2_3 = True
                        Me.col8List(ctlNum - Me.mScrl.Value).Checked = True
                    End If
                    Me.mIsDisableEvent = m
                End If
                ' Only the backgrounds are repainted; this row's controls were set directly above.
                Me.mBase.Refresh()
                RaiseEvent _MySelectedChanged(Me, Me.Items(ctlNum))
            End With
        End If
    End Sub

    ''' <summary>
    ''' For a name label whose row has an error or a message, fills ErrMsg from the error type and
    ''' shows it as a tooltip next to the pointer for 10 seconds.
    ''' </summary>
    Private Sub Event_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim ctl As Control = TryCast(sender, Control)
        If ctl Is Nothing Then Return
        Dim ctlNum As Integer = fc.ToInt(Mid(ctl.Name, ctl.Name.Length - 1), False) - 1 + Me.mScrl.Value
        If 0 <= ctlNum AndAlso ctlNum < Me.Items.Count Then
            If Me.Items(ctlNum).エラー要因 <> en.請求_利用者JOB_定義.エラー_なし OrElse "" <> Me.Items(ctlNum).ErrMsg Then
                Select Case Me.Items(ctlNum).エラー要因
                    Case en.請求_利用者JOB_定義.エラー_実績が暫定
                        Me.Items(ctlNum).ErrMsg = "実績が「暫定」のままです"
                    Case en.請求_利用者JOB_定義.エラー_実績データ_なし
                        Me.Items(ctlNum).ErrMsg = "実績が存在しません"
                    Case en.請求_利用者JOB_定義.エラー_終了理由_未設定
                        Me.Items(ctlNum).ErrMsg = "利用者情報で、中止日付が設定されているのに中止理由が設定されていません"
                    Case en.請求_利用者JOB_定義.エラー_実績が請求対象外
                        Me.Items(ctlNum).ErrMsg = "実績が「請求対象外」のままです"
                    ' No message is assigned for this error, so ErrMsg keeps whatever it held.
                    Case en.請求_利用者JOB_定義.エラー_被保_なし
                    Case en.請求_利用者JOB_定義.エラー_被保険者証_申請区分
                        Me.Items(ctlNum).ErrMsg = "利用者の被保険者証の申請区分が「認定済み」ではありません"
                    Case en.請求_利用者JOB_定義.エラー_被保険者証_償還払い
                        Me.Items(ctlNum).ErrMsg = "利用者の被保険者証が「償還払い」のため、請求できません"
                End Select

                ' The tooltip is shown again only when the pointer has moved since the last call.
                If Me.mOldX <> e.X OrElse Me.mOldY <> e.Y Then
                    Me.mOldX = e.X
                    Me.mOldY = e.Y
                    Me.mToolTip.Show(Me.Items(ctlNum).ErrMsg, DirectCast(sender, IWin32Window), e.X + 1, e.Y + 1, 10000)
                End If
            End If
        End If
        Event_その他のコントロール_MouseMove(sender, e)
    End Sub
    ''' <summary>
    ''' Last pointer position, in the coordinates of whichever name label reported it; shared by all
    ''' labels.
    ''' </summary>
    Private mOldX As Integer
    Private mOldY As Integer

    Private Sub Event_その他のコントロール_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Keeps focus on the container so wheel input reaches mContainer_MouseWheel.
        Me.mContainer.Focus()
    End Sub

    Private Sub Event_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Hides the tooltip on the label being left.
        Me.mToolTip.Hide(DirectCast(sender, IWin32Window))
    End Sub

    ''' <summary>
    ''' Outside the container, focus goes to the parent, so the list stops taking the wheel; inside,
    ''' it scrolls one row per 120-unit wheel step.
    ''' </summary>
    Private Sub mContainer_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mContainer.MouseWheel
        If e.X < 0 OrElse Me.mContainer.Width < e.X OrElse e.Y < 0 OrElse Me.mContainer.Height < e.Y Then
            Me.mContainer.Parent.Focus()
        Else
            ' Example: Delta -120 gives +1, scrolling down one row; Delta 240 gives -2.
            Dim ii As Integer = CInt(e.Delta * 1 / 120) * -1 + Me.mScrl.Value
            If ii < Me.mScrl.Minimum Then
                ii = Me.mScrl.Minimum
            End If
            ' Keeps the last page full: with 40 items (Maximum 39, LargeChange 16) the top row
            ' stops at 24.
            If ii + Me.mScrl.LargeChange > Me.mScrl.Maximum + 1 Then
                ii = Me.mScrl.Maximum - Me.mScrl.LargeChange + 1
            End If
            ' With fewer items than rows the previous step goes negative, e.g. 5 items give 4 - 16
            ' + 1 = -11, so the value is clamped back to 0.
            If ii < Me.mScrl.Minimum Then
                ii = Me.mScrl.Minimum
            End If
            Me.mScrl.Value = ii
        End If
    End Sub

End Class
