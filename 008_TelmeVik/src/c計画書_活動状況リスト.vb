''' <summary>
''' Shows a day of 48 half-hour activity slots through 24 stacked history combo boxes, with a scroll
''' bar choosing which part of the day is visible. The constructor takes the panel, the scroll bar
''' and the first combo, and initControls clones 23 more rows below it with the same settings and
''' handlers. The host reports the top visible hour through the ByRef _MyNeedViewTop時間 event, and
''' every row maps to a slot as topHour * 2 + row. Typed text goes into Items and out through
''' _MyValueChanged, while refreshControl copies Items back into the rows. Bulk loads are bracketed
''' by BeginUpdate and EndUpdate.
''' </summary>
Public Class c計画書_活動状況リスト
    '計画書活動状況リストに配置
    Public Event _MyValueChanged(sender As c計画書_活動状況リスト, idx As Integer, changedData As String)
    Public Event _MyListVScrollChange(sender As Object, topListIndex As Integer)
    ''' <summary>
    ''' If no handler sets the ByRef value, it stays 0, so row 0 shows slot 0.
    ''' </summary>
    Public Event _MyNeedViewTop時間(ByRef oTop時間_60分単位 As Integer)
    Public Items(48) As String
    Dim mListIndex As Integer = -1  'デフォルト選択
    ''' <summary>
    ''' Accepts only -1 through Items.Length - 1; any other value is ignored and the old index is
    ''' kept.
    ''' </summary>
    Public Property ListIndex() As Integer
        Get
            Return mListIndex
        End Get
        Set(ByVal Value As Integer)
            If mListIndex <> Value Then
                If -1 <= Value Then

                    If Value < Items.Length Then
                        mListIndex = Value
                    End If
                End If
            End If
        End Set
    End Property
    Private mContainer As System.Windows.Forms.Panel

    Private WithEvents mScrl As System.Windows.Forms.VScrollBar
    Private WithEvents hist活動状況30分 As MyHistoryCombo
    Private hist活動状況30分コントロールリスト As New List(Of MyHistoryCombo)
    ''' <summary>
    ''' Set while the code moves focus itself, so the focus handlers leave the remembered slot time
    ''' alone.
    ''' </summary>
    Private mIs活動状況コントロール移動中 As Boolean = False
    Private mTopIdxOf活動状況コントロール As Integer = -1
    Private mフォーカス時_活動状況コントロール時間_30分単位 As Date
    Dim m行数 As Integer = 24
    Dim m行の高さ As Integer = 17
    Dim m背景色 As Color = Color.FromArgb(249, 253, 255)
    Private m選択色 As Color = Color.FromArgb(245, 235, 235)
    Public Sub New(ByVal panelBase As System.Windows.Forms.Panel, ByVal scrlBase As System.Windows.Forms.VScrollBar, ByVal hist活動状況 As MyHistoryCombo)
        mContainer = panelBase
        mScrl = scrlBase
        hist活動状況30分コントロールリスト.Add(hist活動状況)
        Call initControls()
    End Sub
    Private Sub initControls()
        mContainer.Height = m行の高さ * m行数
        Dim sampleCombo As Control = hist活動状況30分コントロールリスト(0)
        sampleCombo.BackColor = m背景色
        AddHandler hist活動状況30分コントロールリスト(0)._MyTextChanged, AddressOf Event_TextChanged
        Dim mDataArr() As String = hist活動状況30分コントロールリスト(0)._Myデータ読込み("")
        '読込んで他のコントロールを作成

        Dim no As String = Mid(sampleCombo.Name, 1, Len(sampleCombo.Name) - 1)
        Dim rowHeight = m行の高さ
        ' New rows are named by swapping the first name's last character for 2..24 and are stacked
        ' one row height apart. Event_TextChanged reads that number back, so row 0 maps to offset
        ' 0 only if the first name ends in "1".
        For idx As Integer = 2 To m行数
            '行間オフセット
            sampleCombo = createControls(New MyHistoryCombo(), no & idx, _
                                         sampleCombo.Left, sampleCombo.Top + rowHeight + 0, sampleCombo.Width, sampleCombo.Height)
            hist活動状況30分コントロールリスト.Add(sampleCombo)
        Next
        For idx As Integer = 0 To hist活動状況30分コントロールリスト.Count - 1
            sampleCombo = hist活動状況30分コントロールリスト(idx)
            sampleCombo.Font = hist活動状況30分コントロールリスト(0).Font
            AddHandler CType(sampleCombo, MyHistoryCombo).ComboBox1.GotFocus, AddressOf s_活動状況コントロールGetFocus_EventHandler
            AddHandler CType(sampleCombo, MyHistoryCombo).ComboBox1.LostFocus, AddressOf s_活動状況コントロールLostFocus_EventHandler
        Next

    End Sub
    ''' <summary>
    ''' Copies the first row's colour, history item name, character limit and input mode, so every
    ''' row behaves alike.
    ''' </summary>
    Private Function createControls(ByVal ctl As Control, ByVal name As String, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer) As Control
        Dim sampleCombo As MyHistoryCombo = CType(ctl, MyHistoryCombo)
        mContainer.Controls.Add(ctl)
        sampleCombo.Name = name
        sampleCombo.Left = left
        sampleCombo.Top = top
        sampleCombo.Width = width
        sampleCombo.Height = height
        sampleCombo.BringToFront()
        sampleCombo.BackColor = hist活動状況30分コントロールリスト(0).BackColor
        sampleCombo._Myヒストリ項目名 = hist活動状況30分コントロールリスト(0)._Myヒストリ項目名
        sampleCombo._MyMax漢字文字数 = hist活動状況30分コントロールリスト(0)._MyMax漢字文字数
        sampleCombo._Myかな漢字モード = hist活動状況30分コントロールリスト(0)._Myかな漢字モード
        sampleCombo._Myデータ読込み("")
        AddHandler sampleCombo._MyTextChanged, AddressOf Event_TextChanged
        sampleCombo = Nothing
        Return ctl
    End Function
    ''' <summary>
    ''' Between BeginUpdate and EndUpdate only the rows are redrawn; otherwise the host hears the
    ''' new value before the top hour is queried.
    ''' </summary>
    Private Sub VScrollBar1_ValueChanged(sender As Object, e As System.EventArgs) Handles mScrl.ValueChanged
        If mIsNoInvalidateFlag Then
            refreshControl()
        Else

            RaiseEvent _MyListVScrollChange(sender, mScrl.Value)

            refreshControl()

            Dim mTop時間_60 As Integer = 0
            RaiseEvent _MyNeedViewTop時間(mTop時間_60)
            ' Finds the remembered slot's row under the new top hour: 10:30 (630 minutes) with top
            ' hour 8 gives (630 - 480) / 30 = 5. After LostFocus the time is 48:00, which yields
            ' no valid row for top hours up to 36, so the scroll bar takes focus.
            Dim topListIdx As Integer = CInt(((DateDiff(DateInterval.Minute, CDate("0:00"), _
                                                       mフォーカス時_活動状況コントロール時間_30分単位) _
                                                       - mTop時間_60 * 60)) / 30)
            If 0 <= topListIdx AndAlso topListIdx < hist活動状況30分コントロールリスト.Count Then
                mIs活動状況コントロール移動中 = True
                hist活動状況30分コントロールリスト(topListIdx).ComboBox1.Focus()
                mIs活動状況コントロール移動中 = False
            Else
                mIs活動状況コントロール移動中 = True
                mScrl.Focus()
                mIs活動状況コントロール移動中 = False
            End If
        End If
    End Sub
    Public Sub SetVScroll_TopIndex(ByVal topIndex As Integer)
        mScrl.Value = topIndex
    End Sub
    ''' <summary>
    ''' Empties Items to 48 slots. With LargeChange 12, the user can scroll from 0 to 35 - 12 + 1 =
    ''' 24.
    ''' </summary>
    Public Sub BeginUpdate()
        mIsNoInvalidateFlag = True
        ReDim Items(48 - 1)
        With mScrl
            .Minimum = 0
            .Value = 0
            .Maximum = 48 - 12 - 1
            .SmallChange = 2
            .LargeChange = 12
        End With
    End Sub
    Public Sub EndUpdate()
        mIsNoInvalidateFlag = False
        refreshControl()
    End Sub
    Public Sub ClearLines()
        '内容クリア
        For idx As Integer = 0 To Items.Length - 1
            Items(idx) = ""
        Next
        refreshControl()

    End Sub

    ''' <summary>
    ''' mIsDisableEvent keeps these assignments from writing back through Event_TextChanged. Rows
    ''' whose slot falls past the end, such as rows 8 to 23 under top hour 20, keep their old text.
    ''' </summary>
    Private Sub refreshControl()
        For idx As Integer = 0 To hist活動状況30分コントロールリスト.Count - 1
            Dim 時間60オフセット As Integer = 0
            RaiseEvent _MyNeedViewTop時間(時間60オフセット)

            Dim dataIdx As Integer = 時間60オフセット * 2 + idx

            If 0 <= dataIdx AndAlso dataIdx < Items.Length Then
                mIsDisableEvent = True
                hist活動状況30分コントロールリスト(idx)._Myデータ取得または設定 = Items(dataIdx)
                hist活動状況30分コントロールリスト(idx).Refresh()
                mIsDisableEvent = False
            End If
        Next
    End Sub
    Private mIsDisableEvent As Boolean = False
    Private Sub Event_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsDisableEvent Then Exit Sub
        Dim ctlHist As Control = CType(sender, Control)
        Dim コンテナ名 As String = ctlHist.Parent.Name
        Dim mString As String = ""
        Dim idx As Integer = 0
        ' sender is the inner ComboBox, so the row comes from its parent's name. Two numeric
        ' trailing characters like "12" give index 11; otherwise the last character is used alone,
        ' so "7" gives 6.
        If fc.s文字関係.Is数値(Mid(コンテナ名, Len(コンテナ名) - 1), True, True) Then
            mString = Mid(コンテナ名, Len(コンテナ名) - 1)
            idx = fc.ToInt(mString, False) - 1
        Else
            mString = Mid(コンテナ名, Len(コンテナ名) - 0)
            idx = fc.ToInt(mString, False) - 1
        End If

        ' Turns the row number into a slot index using the top hour shown.
        Dim 時間60オフセット As Integer = 0
        RaiseEvent _MyNeedViewTop時間(時間60オフセット)
        idx += 時間60オフセット * 2

        ' Text in a row mapped past the last slot is dropped without raising an event.
        If 0 <= idx And idx < Items.Length Then
        Else
            Exit Sub
        End If

        Items(idx) = CType(sender, ComboBox).Text

        RaiseEvent _MyValueChanged(Me, idx, Items(idx))

    End Sub
    ''' <summary>
    ''' Saves each distinct text shown in the 24 rows once, in first-seen order and with empty text
    ''' included; Items itself is not read.
    ''' </summary>
    Public Sub ヒストリ保存()
        Dim savedHistory As New List(Of String)
        For Each histCombo As MyHistoryCombo In hist活動状況30分コントロールリスト
            Dim bIs既にある As Boolean = False
            For Each histSaved As String In savedHistory
                If histSaved = histCombo._Myデータ取得または設定 Then
                    bIs既にある = True
                    Exit For
                End If
            Next
            If bIs既にある = False Then
                savedHistory.Add(histCombo._Myデータ取得または設定)
            End If
        Next
        For Each aaa As String In savedHistory
            hist活動状況30分コントロールリスト(0)._Myデータ保存(aaa)
        Next

    End Sub
    ''' <summary>
    ''' Unlike ヒストリ保存, this skips empty strings and saves a duplicate once per occurrence.
    ''' </summary>
    Sub 週間計画書データからのヒストリ保存(ByVal iHistoryData() As String)

        For Each str As String In iHistoryData
            If "" <> str Then
                hist活動状況30分コントロールリスト(0)._Myデータ保存(str)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Stores the focused row's slot time: top hour 8 and row 3 give 8 * 60 + 3 * 30 = 570 minutes,
    ''' which is 9:30.
    ''' </summary>
    Private Sub s_活動状況コントロールGetFocus_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIs活動状況コントロール移動中 Then Exit Sub
        Dim fromCtl As Control = CType(sender, Control)

        With hist活動状況30分コントロールリスト
            For idx As Integer = 0 To .Count - 1
                With CType(.Item(idx), MyHistoryCombo)
                    If fromCtl.Equals(hist活動状況30分コントロールリスト(idx).ComboBox1) Then
                        Dim tmp_Topに表示している時間_60分単位 As Integer = 0
                        RaiseEvent _MyNeedViewTop時間(tmp_Topに表示している時間_60分単位)
                        mフォーカス時_活動状況コントロール時間_30分単位 = DateAdd(DateInterval.Minute, tmp_Topに表示している時間_60分単位 * 60 + idx * 30, CType("0:00", Date))
                        Exit For
                    End If
                End With
            Next
        End With

    End Sub
    ''' <summary>
    ''' Pushing the time 48 hours past 0:00 means the next scroll refocuses no row.
    ''' </summary>
    Private Sub s_活動状況コントロールLostFocus_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIs活動状況コントロール移動中 Then Exit Sub
        mフォーカス時_活動状況コントロール時間_30分単位 = DateAdd(DateInterval.Day, 2, CType("0:00", Date))
    End Sub
    Private mIsNoInvalidateFlag As Boolean = False
End Class
